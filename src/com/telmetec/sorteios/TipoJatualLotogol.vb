' Holds seven strings, four integers and two string arrays, each exposed through a public
' read/write property so XmlSerializer can map the object to and from XML. Every accessor reads or
' writes one private field directly, with no validation or conversion. The members are independent
' of each other, and unset members read as Nothing or 0.
Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
''' <summary>
''' Serializable ties saved data to the private field names. The XmlTypeAttribute namespace must
''' match the incoming XML for the elements to bind.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
Public Class TipoJatualLotogol
    
    Private jatualLinkField As String
    
    Private tagNumeri1Field As String
    
    Private tagNumeri2Field As String
    
    Private tagNumeri3Field As String
    
    ''' <summary>
    ''' Integer fields default to 0. They are always written by XmlSerializer, so a stored 0 and a
    ''' missing element look the same once read.
    ''' </summary>
    Private numeroElNumeriField As Integer
    
    Private tagConcorsoDataField As String
    
    Private parolaConcorsoDataField As String
    
    ''' <summary>
    ''' The array is stored by reference. A caller that keeps the array it passed in can still
    ''' change this object's contents through it.
    ''' </summary>
    Private separatoriNumeriField() As String
    
    Private elNumeri1Field As Integer
    
    Private elNumeri2Field As Integer
    
    Private elNumeri3Field As Integer
    
    ''' <summary>
    ''' The element name comes from the property as spelled, Setaratori_Data_Concurso, so XML must
    ''' use that exact spelling to fill this field.
    ''' </summary>
    Private setaratori_Data_ConcursoField() As String
    
    '''<remarks/>
    Public Property JatualLink() As String
        Get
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
    Public Property SeparatoriNumeri() As String()
        Get
            ' The same array instance is returned each time. Changing an entry through it changes
            ' the stored value, and the getter returns Nothing if the array was never set.
            Return Me.separatoriNumeriField
        End Get
        Set
            Me.separatoriNumeriField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ElNumeri1() As Integer
        Get
            ' For example, a document without this element leaves it at 0.
            Return Me.elNumeri1Field
        End Get
        Set
            Me.elNumeri1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ElNumeri2() As Integer
        Get
            Return Me.elNumeri2Field
        End Get
        Set
            Me.elNumeri2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ElNumeri3() As Integer
        Get
            Return Me.elNumeri3Field
        End Get
        Set
            Me.elNumeri3Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Setaratori_Data_Concurso() As String()
        Get
            ' Null arrays are omitted when writing. An empty element reads back as a zero-length
            ' array.
            Return Me.setaratori_Data_ConcursoField
        End Get
        Set
            Me.setaratori_Data_ConcursoField = value
        End Set
    End Property
End Class
End Namespace
