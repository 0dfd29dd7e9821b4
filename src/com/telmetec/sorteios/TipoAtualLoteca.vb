' Stores a flat record of string, integer and string-array values, each behind a public read/write
' property, so XmlSerializer can fill an instance from XML and write it back out. Each property
' passes straight through to one private field: the setter stores the value as given and the
' getter returns it, with no checks, trimming or conversion. No member reads another, so
' properties can be set in any order. A value never set reads as Nothing for strings and arrays
' and as 0 for integers.
Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
''' <summary>
''' Serializable lets runtime formatters copy the private fields by their names, so renaming a field
''' breaks reading data saved earlier that way. The XmlTypeAttribute below puts the type's child
''' elements in its namespace, and incoming XML must use that namespace for the elements to bind.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
Public Class TipoAtualLoteca
    
    ''' <summary>
    ''' None of the fields has an initializer. A fresh instance, or XML that lacks an element,
    ''' leaves the String fields as Nothing and the Integer fields as 0.
    ''' </summary>
    Private jatualLinkField As String
    
    Private tagNumeri1Field As String
    
    Private tagNumeri2Field As String
    
    Private tagNumeri3Field As String
    
    ''' <summary>
    ''' There is no companion Specified member, so XmlSerializer always writes this integer. A 0
    ''' read back cannot be told apart from an element that was absent.
    ''' </summary>
    Private numeroElNumeriField As Integer
    
    Private tagConcorsoDataField As String
    
    Private parolaConcorsoDataField As String
    
    Private splitEstraiGiornoField As String
    
    Private numeroElGiornoField As Integer
    
    Private numeroEl1Field As Integer
    
    Private numeroEl2Field As Integer
    
    Private numeroEl3Field As Integer
    
    ''' <summary>
    ''' This is the only array member here. It is kept by reference, with no copy on get or set.
    ''' </summary>
    Private separatori_Data_ConcursoField() As String
    
    Private h2Field As String
    
    Private idPosizioneField As String
    
    Private tipoAttributeNumeriField As String
    
    Private nomeAttributeNumeriField As String
    
    Private tipoAttributeTimesField As String
    
    Private nomeAttributeTimes1Field As String
    
    Private nomeAttributeTimes2Field As String
    
    Private giornoField As String
    
    '''<remarks/>
    Public Property JatualLink() As String
        Get
            ' This may return Nothing. Calling a string method on the result without checking
            ' throws NullReferenceException.
            Return Me.jatualLinkField
        End Get
        Set
            Me.jatualLinkField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TagNumeri1() As String
        Get
            Return Me.tagNumeri1Field
        End Get
        Set
            Me.tagNumeri1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TagNumeri2() As String
        Get
            Return Me.tagNumeri2Field
        End Get
        Set
            Me.tagNumeri2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TagNumeri3() As String
        Get
            Return Me.tagNumeri3Field
        End Get
        Set
            Me.tagNumeri3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroElNumeri() As Integer
        Get
            ' For example, if the XML omits this element, the getter returns 0 rather than
            ' failing.
            Return Me.numeroElNumeriField
        End Get
        Set
            Me.numeroElNumeriField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TagConcorsoData() As String
        Get
            Return Me.tagConcorsoDataField
        End Get
        Set
            Me.tagConcorsoDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ParolaConcorsoData() As String
        Get
            Return Me.parolaConcorsoDataField
        End Get
        Set
            Me.parolaConcorsoDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SplitEstraiGiorno() As String
        Get
            Return Me.splitEstraiGiornoField
        End Get
        Set
            Me.splitEstraiGiornoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroElGiorno() As Integer
        Get
            Return Me.numeroElGiornoField
        End Get
        Set
            Me.numeroElGiornoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroEl1() As Integer
        Get
            Return Me.numeroEl1Field
        End Get
        Set
            Me.numeroEl1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroEl2() As Integer
        Get
            Return Me.numeroEl2Field
        End Get
        Set
            Me.numeroEl2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroEl3() As Integer
        Get
            Return Me.numeroEl3Field
        End Get
        Set
            Me.numeroEl3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Separatori_Data_Concurso() As String()
        Get
            ' The getter hands out the stored array itself, so changing an entry through the
            ' returned array changes this object too. XmlSerializer writes each entry as a string
            ' child inside one element named after the property. It skips that element when the
            ' array is Nothing, and an empty element reads back as a zero-length array, not
            ' Nothing.
            Return Me.separatori_Data_ConcursoField
        End Get
        Set
            Me.separatori_Data_ConcursoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property H2() As String
        Get
            Return Me.h2Field
        End Get
        Set
            Me.h2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IdPosizione() As String
        Get
            Return Me.idPosizioneField
        End Get
        Set
            Me.idPosizioneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TipoAttributeNumeri() As String
        Get
            Return Me.tipoAttributeNumeriField
        End Get
        Set
            Me.tipoAttributeNumeriField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NomeAttributeNumeri() As String
        Get
            Return Me.nomeAttributeNumeriField
        End Get
        Set
            Me.nomeAttributeNumeriField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TipoAttributeTimes() As String
        Get
            Return Me.tipoAttributeTimesField
        End Get
        Set
            Me.tipoAttributeTimesField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NomeAttributeTimes1() As String
        Get
            Return Me.nomeAttributeTimes1Field
        End Get
        Set
            Me.nomeAttributeTimes1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NomeAttributeTimes2() As String
        Get
            Return Me.nomeAttributeTimes2Field
        End Get
        Set
            Me.nomeAttributeTimes2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Giorno() As String
        Get
            ' Like every property here, this one is matched to XML by its exact, case-sensitive
            ' name. Renaming it changes the element that XmlSerializer reads and writes, and
            ' existing XML stops filling it.
            Return Me.giornoField
        End Get
        Set
            Me.giornoField = value
        End Set
    End Property
End Class
End Namespace
