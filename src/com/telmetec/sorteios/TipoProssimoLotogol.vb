' Holds five strings, seven integers and three string arrays, each behind a public read/write
' property, so XmlSerializer can read and write the object as XML. Every accessor is a direct
' pass-through to one private field, with no validation. XML element names come from the property
' names exactly, including their casing. Members do not affect each other, and any value never
' supplied stays Nothing or 0.
Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
''' <summary>
''' Serializable exposes the private field names to runtime formatters. The XmlTypeAttribute
''' namespace must match the incoming elements for them to bind.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
Public Class TipoProssimoLotogol
    
    Private jatualLinkField As String
    
    Private tagNumeri1Field As String
    
    Private tagNumeri2Field As String
    
    Private tagNumeri3Field As String
    
    ''' <summary>
    ''' The integers start at 0 and have no Specified partner. XmlSerializer writes them every time,
    ''' so 0 also covers the case where the element was absent.
    ''' </summary>
    Private numeroEl1Field As Integer
    
    Private numeroEl2Field As Integer
    
    Private numeroEl3Field As Integer
    
    Private numeroElNumeriField As Integer
    
    Private tagEstraiNumeriField As String
    
    Private tagConcorsoDataField As String
    
    ''' <summary>
    ''' This field and separatoriConcorsoDataField below are two separate arrays with their own
    ''' elements. XML that fills one leaves the other Nothing.
    ''' </summary>
    Private separatoriConcursoDataField() As String
    
    ''' <summary>
    ''' The array is held by reference, with no copy made.
    ''' </summary>
    Private separatoriNumeriField() As String
    
    Private separatoriConcorsoDataField() As String
    
    Private numeroElConcursoField As Integer
    
    Private numeroElDataField As Integer
    
    Private numeroElSmallField As Integer
    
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
    Public Property NumeroEl1() As Integer
        Get
            Return Me.numeroEl1Field
        End Get
        Set
            Me.numeroEl1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property numeroEl2() As Integer
        Get
            ' The property is declared as numeroEl2 with a lowercase first letter, so its element
            ' name is numeroEl2. An element spelled with a capital N is not matched, and this
            ' stays 0.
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
    Public Property NumeroElNumeri() As Integer
        Get
            Return Me.numeroElNumeriField
        End Get
        Set
            Me.numeroElNumeriField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TagEstraiNumeri() As String
        Get
            Return Me.tagEstraiNumeriField
        End Get
        Set
            Me.tagEstraiNumeriField = value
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
    Public Property SeparatoriConcursoData() As String()
        Get
            ' This returns the stored array instance, so changes to its entries change this
            ' object. The getter returns Nothing when the matching element was absent.
            Return Me.separatoriConcursoDataField
        End Get
        Set
            Me.separatoriConcursoDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SeparatoriNumeri() As String()
        Get
            Return Me.separatoriNumeriField
        End Get
        Set
            Me.separatoriNumeriField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SeparatoriConcorsoData() As String()
        Get
            ' This is a different element from SeparatoriConcursoData above. Setting this property
            ' never changes that one.
            Return Me.separatoriConcorsoDataField
        End Get
        Set
            Me.separatoriConcorsoDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroElConcurso() As Integer
        Get
            ' For example, reading XML without this element leaves the value at 0.
            Return Me.numeroElConcursoField
        End Get
        Set
            Me.numeroElConcursoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroElData() As Integer
        Get
            Return Me.numeroElDataField
        End Get
        Set
            Me.numeroElDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroElSmall() As Integer
        Get
            Return Me.numeroElSmallField
        End Get
        Set
            ' This setter stores the value as given, and the most recent assignment replaces any
            ' value read from XML.
            Me.numeroElSmallField = value
        End Set
    End Property
End Class
End Namespace
