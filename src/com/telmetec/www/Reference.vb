' Defines paired delegate and event-argument types that carry the outcome of asynchronous web
' service calls made through System.Web.Services. Each args class holds the raw reply in a results
' array, and the error, cancel flag and caller's user state in its AsyncCompletedEventArgs base.
' Code in the same assembly builds the args and passes them to the matching delegate. A handler
' reads Result, which first throws for a cancelled or failed call and only then casts element 0 to
' String, Integer or Boolean. Option Strict Off allows late binding and implicit narrowing in this
' file.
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
    ''' Handler shape for a finished CaricaRisultatiLoteca call; the second parameter is the args
    ''' class below, so the handler gets a String Result without casting an Object itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiLoteca call; Error, Cancelled and UserState come from the
    ''' AsyncCompletedEventArgs base, and only Result is added here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values as passed to the constructor; only index 0 is ever read, so for a call
        ''' that ended without error or cancellation the array must hold at least one element or
        ''' Result throws IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these args; the assignment below keeps a
        ''' reference to the caller's array, so later changes to that array show through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base stores the exception, cancel flag and user state that
            ' RaiseExceptionIfNecessary checks later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Must come before the index: a cancelled call throws InvalidOperationException
                ' and a stored error throws TargetInvocationException wrapping it, so results(0)
                ' is never read for a failed call, where the array may be Nothing.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String goes through the VB runtime conversion, so a Nothing
                ' element yields Nothing and a boxed Integer 7 would come back as "7".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Signature a subscriber must match to receive SalvaSistemaLotecaCompletedEventArgs; sender is
    ''' typed Object, so the handler must cast it to use the raising instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SalvaSistemaLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As SalvaSistemaLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one SalvaSistemaLoteca call; a handler that wants to avoid exceptions should test
    ''' Error and Cancelled before touching Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SalvaSistemaLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values; element 0 is the String answer, any further elements are never read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passing Nothing as exception and False as cancelled marks a successful call, which is
        ''' the only case where Result returns normally.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' The check runs on every read, so reading Result twice on a failed call throws
                ' twice.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element gives a Nothing String, not an empty one.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for OpenSistemaLoteca completion; each call's args reach it through e, and the
    ''' user state given when the call began is echoed in e.UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one OpenSistemaLoteca call, exposing its reply as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply array by reference; it is assigned once in the constructor and never
        ''' replaced.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Order of arguments matches the base: results first here, then exception, cancelled and
        ''' userState forwarded unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Cancellation wins over an error: if both are set, InvalidOperationException is
                ' thrown rather than the wrapped error.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the single return value of the call; an empty array throws here after
                ' the error check has passed.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for OpenSistemaTempLoteca completion, paired one-to-one with the args class that
    ''' follows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaTempLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaTempLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Args for one OpenSistemaTempLoteca call; Result is read-only and has no setter, so handlers
    ''' cannot change the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaTempLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is the String reply; the field is private, so Result is the only way out.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reply array and forwards status to the base; no validation of the array
        ''' happens here, so problems surface only when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before any cast, so a handler never sees a partial or default value from
                ' a failed call.
                Me.RaiseExceptionIfNecessary
                ' A boxed Boolean True in element 0 would be returned as "True" by this
                ' conversion.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler shape for ExcluirSistemaLoteca completion; it receives the String-returning args
    ''' below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ExcluirSistemaLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As ExcluirSistemaLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one ExcluirSistemaLoteca call; DebuggerStepThrough makes the debugger step over
    ''' its members, so breakpoints inside Result are skipped when stepping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExcluirSistemaLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values for the call; only the first is used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Exception, cancel flag and state go to the base unchanged; this class adds only the
        ''' reply.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' If Error is set, the thrown TargetInvocationException carries the original
                ' failure in InnerException.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when the stored element is Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for OpenSistemaWLoteca completion; subscribing a method with a different args type
    ''' will not compile against this signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaWLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaWLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one OpenSistemaWLoteca call, returning its reply as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaWLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array shared with whoever built the args; element 0 is read on each access to
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor: handlers receive instances but cannot build their own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Guards the index below; without it a cancelled call would fail with a null or
                ' range error instead of InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Converted through the VB runtime on every read; no result is cached.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for OpenSistemaExemploLoteca completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaExemploLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaExemploLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Args for one OpenSistemaExemploLoteca call; DesignerCategory("code") makes the designer open
    ''' this class as plain code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaExemploLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw reply; element 0 is the String answer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A successful call passes Nothing and False for the status arguments; otherwise Result
        ''' will throw.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for cancelled or failed calls before any access to results.
                Me.RaiseExceptionIfNecessary
                ' A Double 1.5 stored in element 0 would come back as the String "1.5" through
                ' this conversion.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for LeggeElencoFileLoteca completion, carrying a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeElencoFileLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeElencoFileLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one LeggeElencoFileLoteca call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LeggeElencoFileLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array; only index 0 matters to this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array and hands status to the base; the userState object is returned to
        ''' handlers as UserState so they can match a reply to its request.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same order rule as the other args: check status first, then index.
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 gives Nothing; callers splitting or parsing the String must
                ' allow for that.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for VersioneFileLoteca completion; unlike most handlers here, its args expose
    ''' an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotecaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileLoteca call, with the reply converted to Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the numeric reply, boxed as Object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reply and forwards status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Runs first so that a failed call throws instead of returning the 0 that a
                ' Nothing element would produce.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion through the VB runtime: Nothing gives 0, the String "12"
                ' gives 12, a Double 2.5 rounds to even and gives 2, and a non-numeric String
                ' throws InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for VersioneFileLotecaApp completion, paired with an Integer-returning args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotecaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotecaAppCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileLotecaApp call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileLotecaAppCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boxed numeric reply in element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the array is stored as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' A cancelled call throws here, so a handler never mistakes a cancelled call for a
                ' reply of 0.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to 0, so a successful call whose reply is Nothing
                ' looks the same as a reply of 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for CaricaRisultatiLotofacilMinMax completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiLotofacilMinMaxCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiLotofacilMinMaxCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiLotofacilMinMax call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiLotofacilMinMaxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array; index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Status goes to the base; reply array kept here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws InvalidOperationException when cancelled, TargetInvocationException when
                ' an error was stored.
                Me.RaiseExceptionIfNecessary
                ' String conversion of element 0; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for CaricaRisultatiLotofacil2 completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiLotofacil2CompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiLotofacil2CompletedEventArgs)
    
    ''' <summary>
    ''' Args for one CaricaRisultatiLotofacil2 call; independent of the CaricaRisultatiLotofacil
    ''' args, though both return a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiLotofacil2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply, first element used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply; forwards exception, cancel flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Status check before the index, so an empty array from a failed call is never
                ' indexed.
                Me.RaiseExceptionIfNecessary
                ' Returns the first element as a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for CaricaRisultatiLotofacil completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiLotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiLotofacilCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiLotofacil call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiLotofacilCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values; element 0 is the answer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; handlers only receive instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Stops here for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' String conversion; a boxed Integer 30 would read as "30".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for OpenSistemaW completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaWCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaWCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one OpenSistemaW call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaWCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array held by reference.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Status forwarded unchanged to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Error and cancel checks run on every read of Result.
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 yields Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for OpenSistemaExemplo completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaExemploCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaExemploCompletedEventArgs)
    
    ''' <summary>
    ''' Args for one OpenSistemaExemplo call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaExemploCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' First element carries the String reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reply stored, status passed on.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before indexing for failed calls.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String on each read.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for OpenSistemaTemp completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaTempCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaTempCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one OpenSistemaTemp call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaTempCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array, index 0 read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply and forwards status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A stored error surfaces here as TargetInvocationException; inspect
                ' InnerException for the cause.
                Me.RaiseExceptionIfNecessary
                ' Returns the first reply element as a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for OpenSistema completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub OpenSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As OpenSistemaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one OpenSistema call, exposing a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpenSistemaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values; only the first is used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, status forwarded to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Cancellation is reported before any stored error.
                Me.RaiseExceptionIfNecessary
                ' String conversion of element 0; no trimming or checks.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for UserPresente completion; its args expose a Boolean, the only one in this
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UserPresenteCompletedEventHandler(ByVal sender As Object, ByVal e As UserPresenteCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one UserPresente call, with the reply converted to Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UserPresenteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the boxed Boolean reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reply and forwards status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Must run first: a failed call would otherwise read as False from a Nothing
                ' element, which looks like a real negative answer.
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion through the VB runtime: Nothing gives False, a nonzero number
                ' such as 1 gives True, the String "True" gives True, and a non-Boolean String
                ' throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for SalvaSistema completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SalvaSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As SalvaSistemaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one SalvaSistema call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SalvaSistemaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array; index 0 is the answer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Status to the base, reply kept here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for cancelled or failed calls.
                Me.RaiseExceptionIfNecessary
                ' Nothing stays Nothing when converted.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for ExcluirSistema completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ExcluirSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As ExcluirSistemaCompletedEventArgs)
    
    ''' <summary>
    ''' Args for one ExcluirSistema call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExcluirSistemaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' First element is the String reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; array stored as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Check status before reading the reply.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for LeggeElencoFile completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeElencoFileCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeElencoFileCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one LeggeElencoFile call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LeggeElencoFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values, first one used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reply kept, status forwarded.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Prevents indexing a reply that a failed call may not have.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String, Nothing if absent.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for VersioneFileLotofacil completion, paired with an Integer-returning args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotofacilCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileLotofacil call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileLotofacilCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boxed numeric reply at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reply; status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' A failed call throws here rather than yielding 0.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion: a String "3" gives 3, Nothing gives 0, a value beyond the
                ' Integer range throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for VersioneFileLotofacilApp completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotofacilAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotofacilAppCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileLotofacilApp call, returning an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileLotofacilAppCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array, element 0 numeric.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; status forwarded.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Status check before conversion.
                Me.RaiseExceptionIfNecessary
                ' A Double 4.5 rounds to even and reads as 4; Nothing reads as 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for CaricaRisultatiLotomania completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiLotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiLotomaniaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiLotomania call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiLotomaniaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values; index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply, forwards status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for cancelled or failed calls before indexing.
                Me.RaiseExceptionIfNecessary
                ' String conversion of the first element.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for LeggeVersioneAplicacoesLotomaniaXP completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesLotomaniaXPCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesLotomaniaXPCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one LeggeVersioneAplicacoesLotomaniaXP call, returning a String rather than the
    ''' Integer used by the VersioneFile args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LeggeVersioneAplicacoesLotomaniaXPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' First element carries the reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reply kept, status forwarded.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Check runs on each read.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for LeggeVersioneAplicacoesLotomaniaW10 completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesLotomaniaW10CompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesLotomaniaW10CompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one LeggeVersioneAplicacoesLotomaniaW10 call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LeggeVersioneAplicacoesLotomaniaW10CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array; only index 0 read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before reading for failed calls.
                Me.RaiseExceptionIfNecessary
                ' Nothing element gives Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for VersioneFileLotomania completion, Integer result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotomaniaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileLotomania call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileLotomaniaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boxed numeric reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply and forwards status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Keeps a failed call from reading as 0.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion; a String "08" gives 8 and a non-numeric String throws
                ' InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for VersioneFileLotomaniaApp completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileLotomaniaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileLotomaniaAppCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileLotomaniaApp call, returning an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileLotomaniaAppCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the number.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, status forwarded.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Status check precedes conversion.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for CaricaRisultatiMegasena completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiMegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiMegasenaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiMegasena call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiMegasenaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array, index 0 used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reply kept; status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws InvalidOperationException or TargetInvocationException before indexing.
                Me.RaiseExceptionIfNecessary
                ' First element as String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for VersioneFileMegasenaApp completion, Integer result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileMegasenaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileMegasenaAppCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileMegasenaApp call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileMegasenaAppCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boxed numeric reply at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply, forwards status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' A failed call throws rather than reporting 0.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion of element 0; a Long 5 gives 5.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for VersioneFileMegasena completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileMegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileMegasenaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileMegasena call, returning an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileMegasenaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array; first element numeric.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Status check first.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to 0; a numeric String converts to its value.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for CaricaRisultatiDuplasenaMinMax completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiDuplasenaMinMaxCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiDuplasenaMinMaxCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiDuplasenaMinMax call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiDuplasenaMinMaxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values, index 0 read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply; forwards status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for cancelled or failed calls.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for CaricaRisultatiDuplasena completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiDuplasenaCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiDuplasenaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiDuplasena call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiDuplasenaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' First element is the String reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; status forwarded unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Check before index.
                Me.RaiseExceptionIfNecessary
                ' Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for VersioneFileDuplasenaApp completion, Integer result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileDuplasenaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileDuplasenaAppCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileDuplasenaApp call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileDuplasenaAppCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boxed numeric reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reply kept, status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Prevents a failed call from reading as 0.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion of element 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for VersioneFileDuplasena completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileDuplasenaCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileDuplasenaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileDuplasena call, returning an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileDuplasenaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the number.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply; forwards status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' Status check precedes conversion.
                Me.RaiseExceptionIfNecessary
                ' Nothing gives 0; a Double 6.5 rounds to even and gives 6.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for LeggeVersioneAplicacoesDuplasenaW10 completion, String result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub LeggeVersioneAplicacoesDuplasenaW10CompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersioneAplicacoesDuplasenaW10CompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one LeggeVersioneAplicacoesDuplasenaW10 call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LeggeVersioneAplicacoesDuplasenaW10CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array, index 0 read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws before indexing for failed calls.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for CaricaRisultatiQuinaMinMax completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiQuinaMinMaxCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiQuinaMinMaxCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiQuinaMinMax call, returning a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiQuinaMinMaxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values; first one used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores reply, forwards status.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Check runs on every read.
                Me.RaiseExceptionIfNecessary
                ' String conversion; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegate for CaricaRisultatiQuina completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CaricaRisultatiQuinaCompletedEventHandler(ByVal sender As Object, ByVal e As CaricaRisultatiQuinaCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one CaricaRisultatiQuina call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CaricaRisultatiQuinaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' First element is the String reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reply kept; status to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws for cancelled or failed calls before reading.
                Me.RaiseExceptionIfNecessary
                ' Element 0 as String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for VersioneFileQuinaApp completion; the last pair here, with an Integer
    ''' result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub VersioneFileQuinaAppCompletedEventHandler(ByVal sender As Object, ByVal e As VersioneFileQuinaAppCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one VersioneFileQuinaApp call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VersioneFileQuinaAppCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boxed numeric reply at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; status forwarded to the base.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                ' A failed or cancelled call throws here instead of returning 0.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion: Nothing gives 0, "15" gives 15, a non-numeric String throws
                ' InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
End Namespace
