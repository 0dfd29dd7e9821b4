' Holds nine strings, eight integers and one string array behind public read/write properties, so
' XmlSerializer can fill the object from XML and write it back. Each property maps to one element
' with its exact name and to one private field. The getter returns that field and the setter
' replaces it, with no checks. Nothing links one member to another, so values can be assigned in
' any order. Unset strings and arrays stay Nothing and unset integers stay 0.
Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
''' <summary>
''' Serializable makes the private field names part of any runtime-serialized form. Child elements
''' must be in the namespace set by XmlTypeAttribute to bind.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
Public Class TipoProssimoLoteca
    
    Private jatualLinkField As String
    
    Private tagNumeri1Field As String
    
    Private tagNumeri2Field As String
    
    Private tagNumeri3Field As String
    
    Private numeroElNumeriField As Integer
    
    ''' <summary>
    ''' These integers have no initializer and no Specified partner. They start at 0 and are always
    ''' written, so 0 also stands for a value that was never supplied.
    ''' </summary>
    Private numeroEl1Field As Integer
    
    Private numeroEl2Field As Integer
    
    Private numeroEl3Field As Integer
    
    Private tagConcorsoDataField As String
    
    Private parolaConcorsoDataField As String
    
    ''' <summary>
    ''' This is the only array member in the type, held by reference without copying.
    ''' </summary>
    Private separatoriConcorsoDataField() As String
    
    Private numeroElConcursoField As Integer
    
    Private numeroElDataField As Integer
    
    Private numeroElSmallField As Integer
    
    ''' <summary>
    ''' Like the other integers, this reads as 0 when its element is absent.
    ''' </summary>
    Private numeroElArField As Integer
    
    Private tagEstraiNumeriField As String
    
    Private idPosizioneField As String
    
    ''' <summary>
    ''' This String is a separate element from the integer NumeroElSmall. Setting one never changes
    ''' the other.
    ''' </summary>
    Private smallField As String
    
    Private tipoAttributeTimesField As String
    
    Private nomeAttributeTimesField As String
    
    '''<remarks/>
    Public Property JatualLink() As String
        Get
            ' This may return Nothing. Callers must check before using it as text.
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
    Public Property SeparatoriConcorsoData() As String()
        Get
            ' The stored array itself is returned, so edits to its entries show up in this object.
            ' A Nothing array is left out of the XML, while an empty one reads back with length 0.
            Return Me.separatoriConcorsoDataField
        End Get
        Set
            Me.separatoriConcorsoDataField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroElConcurso() As Integer
        Get
            ' For example, reading XML without this element leaves the getter returning 0.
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
            Me.numeroElSmallField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NumeroElAr() As Integer
        Get
            Return Me.numeroElArField
        End Get
        Set
            Me.numeroElArField = value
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
    Public Property IdPosizione() As String
        Get
            Return Me.idPosizioneField
        End Get
        Set
            Me.idPosizioneField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Small() As String
        Get
            ' This returns the text as stored, with no conversion to a number.
            Return Me.smallField
        End Get
        Set
            Me.smallField = value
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
    Public Property NomeAttributeTimes() As String
        Get
            Return Me.nomeAttributeTimesField
        End Get
        Set
            ' This is the last property. Renaming it or changing its case changes the element name
            ' XmlSerializer uses, and existing XML would then leave it Nothing.
            Me.nomeAttributeTimesField = value
        End Set
    End Property
End Class
End Namespace
