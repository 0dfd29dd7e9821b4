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
    ''' Completion delegates and event data of the Sorteios client (Sorteios.vb): one pair per
    ''' operation, Result typed as the operation's return value.
    ''' </summary>
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub AtualizarDatabaseDaAplicativoOuFormCompletedEventHandler(ByVal sender As Object, ByVal e As AtualizarDatabaseDaAplicativoOuFormCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AtualizarDatabaseDaAplicativoOuFormCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw values handed over when the call finished. Result reads only element 0, so
        ''' any later elements are kept here but this class never exposes them.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Being Friend, instances can only be created by code in this assembly. The exception and
        ''' cancelled arguments describe how the call ended, and results carries its return value.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class exposes these arguments as Error, Cancelled and UserState.
            ' RaiseExceptionIfNecessary consults Error and Cancelled before Result hands out a
            ' value, and UserState lets a handler tell apart overlapping calls that share one
            ' handler.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored as is, not copied, so a later change to the same array
            ' would show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled. A handler should therefore test
                ' e.Error and e.Cancelled before reading Result. The check is repeated on every
                ' read of the property.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String turns a Nothing element into Nothing, and the Visual
                ' Basic runtime converts a boxed number such as 5 to "5". With results = {"ok"}
                ' this returns "ok". An empty array throws IndexOutOfRangeException, and a Nothing
                ' array throws NullReferenceException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub StringJogoCompletedEventHandler(ByVal sender As Object, ByVal e As StringJogoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StringJogoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same shape as the other event data classes: slot 0 holds the String return value and is
        ''' the only slot Result touches.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A caller that passes cancelled = True still gets an object, but Result then refuses to
        ''' answer. Only Error, Cancelled and UserState stay readable.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' A shared reference, not a copy; the object owns no data of its own beyond this array
            ' and the base-class fields.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The guard runs before the array is indexed, so a failed call reports its own
                ' exception rather than an index error from an empty or missing results array.
                Me.RaiseExceptionIfNecessary
                ' When results(0) is Nothing the property yields Nothing, not an empty string, so
                ' callers that concatenate or measure the value must handle that case.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub StringJogoProgrammiCompletedEventHandler(ByVal sender As Object, ByVal e As StringJogoProgrammiCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StringJogoProgrammiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stays valid as long as the event args object lives. Result may be read any number of
        ''' times and reads the array's current element on each read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The order matters only in that the base fields must be set for
            ' RaiseExceptionIfNecessary to see them; here both are filled before any property can
            ' be read.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' With Error set, a read here throws TargetInvocationException whose
                ' InnerException is that Error, so the original failure is one level down.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is converted, not checked: for results = {"A;B"} the handler receives
                ' "A;B" unchanged, with any splitting left to the caller.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InviaEmailCarrinhoComApostasCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoLotecaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotecaComUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoLotecaComUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoCarrinhoLoteca; nothing here checks that when the array
        ''' is stored, so a mismatch only surfaces when Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the String-returning classes; only the type Result casts to
        ''' differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored by reference; the TipoCarrinhoLoteca inside element 0 is likewise the same
            ' object, not a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoLoteca
            Get
                ' On a cancelled call this throws InvalidOperationException before the cast is
                ' attempted.
                Me.RaiseExceptionIfNecessary
                ' This is a cast from Object, not a conversion: an element of an unrelated type
                ' fails with InvalidCastException instead of being converted the way the
                ' String-returning classes convert numbers.
                Return CType(Me.results(0),TipoCarrinhoLoteca)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotecaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the previous class, with slot 0 expected to hold a TipoCarrinhoLoteca.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, Cancelled and UserState come from here; Result depends on the first two.
            MyBase.New(exception, cancelled, userState)
            ' Kept as given; Result is the only member that reads it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoLoteca
            Get
                ' Read Result only after confirming e.Error Is Nothing and e.Cancelled is False;
                ' otherwise this line throws.
                Me.RaiseExceptionIfNecessary
                ' Returns the element itself, so changes the handler makes to the returned object
                ' are visible to anyone else holding the same results array.
                Return CType(Me.results(0),TipoCarrinhoLoteca)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoLotofacilComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotofacilComUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoLotofacilComUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoCarrinhoLotofacil; further slots are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; handlers receive the finished object and cannot build their own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' No copy and no validation of length or element type at this point.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoLotofacil
            Get
                ' Failure and cancellation take priority over the value: either makes this throw
                ' before results(0) is touched.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing; an element of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),TipoCarrinhoLotofacil)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoLotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotofacilCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoLotofacilCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout, with slot 0 expected to hold a TipoCarrinhoLotofacil.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Outcome arguments go to the base class; the value array stays here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is stored, so the array's contents at read time decide what Result
            ' returns.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoLotofacil
            Get
                ' Throws TargetInvocationException or InvalidOperationException depending on
                ' whether Error or Cancelled is set.
                Me.RaiseExceptionIfNecessary
                ' With results = {x} where x is a TipoCarrinhoLotofacil, Result returns x; with
                ' results = {} it throws IndexOutOfRangeException.
                Return CType(Me.results(0),TipoCarrinhoLotofacil)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoLotomaniaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotomaniaComUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoLotomaniaComUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoCarrinhoLotomania.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code inside the assembly creates these, passing the outcome and the value array
        ''' together.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Shared reference to the caller's array.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoLotomania
            Get
                ' The check happens on each read, so a handler that reads Result twice after a
                ' failure gets two exceptions.
                Me.RaiseExceptionIfNecessary
                ' A cast from Object: no conversion takes place, and an element of an unrelated
                ' type raises InvalidCastException.
                Return CType(Me.results(0),TipoCarrinhoLotomania)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoLotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotomaniaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoLotomaniaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout, with slot 0 expected to hold a TipoCarrinhoLotomania.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Sets Error, Cancelled and UserState on the base class, which the guard in Result
            ' then reads.
            MyBase.New(exception, cancelled, userState)
            ' Assigned without a copy or a length check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoLotomania
            Get
                ' Protects Result from returning a value of a call that did not complete normally.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 unchanged; a Nothing element yields Nothing.
                Return CType(Me.results(0),TipoCarrinhoLotomania)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoLotomaniaComUser2019CompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotomaniaComUser2019CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoLotomaniaComUser2019CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoCarrinhoLotomania2019, a different type from the
        ''' TipoCarrinhoLotomania used by the two classes above.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the other event data classes in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored reference is what Result indexes.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoLotomania2019
            Get
                ' Must stay ahead of the cast so that a failed call surfaces its Error rather than
                ' an index or cast exception.
                Me.RaiseExceptionIfNecessary
                ' An element holding TipoCarrinhoLotomania instead of TipoCarrinhoLotomania2019
                ' fails the cast unless one type derives from the other.
                Return CType(Me.results(0),TipoCarrinhoLotomania2019)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoMegasenaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoMegasenaComUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoMegasenaComUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoCarrinhoMegasena.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only the assembly constructs these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoMegasena
            Get
                ' Throws instead of returning when Error or Cancelled is set.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing; an element of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),TipoCarrinhoMegasena)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoMegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoMegasenaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoMegasenaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout, with slot 0 expected to hold a TipoCarrinhoMegasena.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The outcome is recorded on the base class before any value can be read.
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoMegasena
            Get
                ' A cancelled call makes this throw InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Returns the element object itself, not a copy.
                Return CType(Me.results(0),TipoCarrinhoMegasena)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoDuplasenaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoDuplasenaComUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoDuplasenaComUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoCarrinhoDuplasena.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract; only the Result type differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoDuplasena
            Get
                ' Checks Error first, then Cancelled, before any value is returned.
                Me.RaiseExceptionIfNecessary
                ' With results = {Nothing} the handler receives Nothing and must check for it
                ' before use.
                Return CType(Me.results(0),TipoCarrinhoDuplasena)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagCarringoQuinaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoQuinaComUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagCarringoQuinaComUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoCarrinhoQuina.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the handler sees the finished instance.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' No copy and no length check.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoCarrinhoQuina
            Get
                ' Guards Result against failed and cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' A cast, not a conversion: an element of an unrelated type throws
                ' InvalidCastException.
                Return CType(Me.results(0),TipoCarrinhoQuina)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagSeparatoriGiochiCompletedEventHandler(ByVal sender As Object, ByVal e As TagSeparatoriGiochiCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagSeparatoriGiochiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoObj.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoObj
            Get
                ' Throws when Error or Cancelled is set.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to TipoObj; a Nothing element yields Nothing.
                Return CType(Me.results(0),TipoObj)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagAtualLotogolCompletedEventHandler(ByVal sender As Object, ByVal e As TagAtualLotogolCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagAtualLotogolCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoJatualLotogol.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The stored reference is what Result reads.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoJatualLotogol
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' An element of an unrelated type throws InvalidCastException.
                Return CType(Me.results(0),TipoJatualLotogol)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagProssimoLotogolCompletedEventHandler(ByVal sender As Object, ByVal e As TagProssimoLotogolCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagProssimoLotogolCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoProssimoLotogol.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as above.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoProssimoLotogol
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to TipoProssimoLotogol; an empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),TipoProssimoLotogol)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagAtualLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As TagAtualLotecaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagAtualLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoAtualLoteca.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoAtualLoteca
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' A cast of element 0; the object is returned, not copied.
                Return CType(Me.results(0),TipoAtualLoteca)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub TagProssimoLotecaCompletedEventHandler(ByVal sender As Object, ByVal e As TagProssimoLotecaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TagProssimoLotecaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold a TipoProssimoLoteca.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoProssimoLoteca
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' An element of an unrelated type throws InvalidCastException.
                Return CType(Me.results(0),TipoProssimoLoteca)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EmailMsgCompletedEventHandler(ByVal sender As Object, ByVal e As EmailMsgCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EmailMsgCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold the String return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element yields Nothing; a boxed number is converted to its text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ProvaAndroidCompletedEventHandler(ByVal sender As Object, ByVal e As ProvaAndroidCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProvaAndroidCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold the String return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' With results = {"x"} this returns "x".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub StringJogoAndroidTestCompletedEventHandler(ByVal sender As Object, ByVal e As StringJogoAndroidTestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StringJogoAndroidTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold the String return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String; an empty array throws IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub StringJogoAndroidCompletedEventHandler(ByVal sender As Object, ByVal e As StringJogoAndroidCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StringJogoAndroidCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold the String return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String; a Nothing element yields Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub StringJogo2CompletedEventHandler(ByVal sender As Object, ByVal e As StringJogo2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StringJogo2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold the String return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Kept by reference.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String; later elements are ignored.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub StringJogo2BCompletedEventHandler(ByVal sender As Object, ByVal e As StringJogo2BCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class StringJogo2BCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to hold the String return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the other constructors.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against failed or cancelled calls.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String; a Nothing array throws NullReferenceException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
