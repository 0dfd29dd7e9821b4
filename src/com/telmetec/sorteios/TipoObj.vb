Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
''' <summary>
''' Reply of TagSeparatoriGiochi: the separators that split the games of one text (the games of a
''' bet list, the numbers inside one game). Every member is a plain string taken from the service
''' reply; a missing element leaves its property Nothing.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
Public Class TipoObj
    
    Private separatoreGiochiField As String
    
    Private separatoreNumeriField As String
    
    Private nomeJogoField As String
    
    '''<remarks/>
    Public Property SeparatoreGiochi() As String
        Get
            Return Me.separatoreGiochiField
        End Get
        Set
            Me.separatoreGiochiField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SeparatoreNumeri() As String
        Get
            Return Me.separatoreNumeriField
        End Get
        Set
            Me.separatoreNumeriField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NomeJogo() As String
        Get
            Return Me.nomeJogoField
        End Get
        Set
            Me.nomeJogoField = value
        End Set
    End Property
End Class
End Namespace
