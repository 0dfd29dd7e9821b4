Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
''' <summary>
''' Settings for filling the Lotomania betting cart on a web page. Every member is a plain string taken
''' from the service reply. A missing element leaves its property Nothing, so callers must check a
''' value before using it as a tag, class, id or style.
''' </summary>
<Serializable()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
Public Class TipoCarrinhoLotomania
    
    ''' <summary>
    ''' The Serializable attribute makes these private fields what runtime serialization stores.
    ''' XmlSerializer goes through the public properties instead.
    ''' </summary>
    Private nomeJogoField As String
    
    Private h1NomeJogoField As String
    
    Private dimScreenField As String
    
    Private classNameField As String
    
    Private hiddenField As String
    
    Private alertField As String
    
    Private displayblockField As String
    
    Private fecharModalAlertaField As String
    
    Private classDataSelecionarNumeroField As String
    
    Private colocarnocarrinhoField As String
    
    Private suacontaField As String
    
    Private navigateField As String
    
    Private linkAField As String
    
    Private classLotomaniaPalpiteField As String
    
    Private idDivAlertField As String
    
    ''' <summary>
    ''' Keep the "Attributo" spelling here and in the two neighbouring members, since the property
    ''' name is the element name read from the reply.
    ''' </summary>
    Private nomeAttributoDivAlertField As String
    
    Private textAttributoDivAlertField As String
    
    Private tagClassField As String
    
    Private textClassSuaContaField As String
    
    Private textStyleDisplayField As String
    
    '''<remarks/>
    Public Property NomeJogo() As String
        Get
            ' Each property name is also its XML element name, and matching is case-sensitive.
            ' Renaming or recasing any property in this class means its value is no longer read
            ' and stays Nothing.
            Return Me.nomeJogoField
        End Get
        Set
            Me.nomeJogoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property H1NomeJogo() As String
        Get
            Return Me.h1NomeJogoField
        End Get
        Set
            Me.h1NomeJogoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DimScreen() As String
        Get
            Return Me.dimScreenField
        End Get
        Set
            Me.dimScreenField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClassName() As String
        Get
            Return Me.classNameField
        End Get
        Set
            Me.classNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Hidden() As String
        Get
            Return Me.hiddenField
        End Get
        Set
            Me.hiddenField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Alert() As String
        Get
            Return Me.alertField
        End Get
        Set
            Me.alertField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Displayblock() As String
        Get
            Return Me.displayblockField
        End Get
        Set
            Me.displayblockField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property FecharModalAlerta() As String
        Get
            Return Me.fecharModalAlertaField
        End Get
        Set
            Me.fecharModalAlertaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClassDataSelecionarNumero() As String
        Get
            Return Me.classDataSelecionarNumeroField
        End Get
        Set
            Me.classDataSelecionarNumeroField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Colocarnocarrinho() As String
        Get
            Return Me.colocarnocarrinhoField
        End Get
        Set
            Me.colocarnocarrinhoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Suaconta() As String
        Get
            Return Me.suacontaField
        End Get
        Set
            Me.suacontaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Navigate() As String
        Get
            Return Me.navigateField
        End Get
        Set
            Me.navigateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LinkA() As String
        Get
            Return Me.linkAField
        End Get
        Set
            Me.linkAField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ClassLotomaniaPalpite() As String
        Get
            Return Me.classLotomaniaPalpiteField
        End Get
        Set
            Me.classLotomaniaPalpiteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IdDivAlert() As String
        Get
            Return Me.idDivAlertField
        End Get
        Set
            Me.idDivAlertField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NomeAttributoDivAlert() As String
        Get
            Return Me.nomeAttributoDivAlertField
        End Get
        Set
            Me.nomeAttributoDivAlertField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TextAttributoDivAlert() As String
        Get
            Return Me.textAttributoDivAlertField
        End Get
        Set
            Me.textAttributoDivAlertField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TagClass() As String
        Get
            Return Me.tagClassField
        End Get
        Set
            Me.tagClassField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TextClassSuaConta() As String
        Get
            Return Me.textClassSuaContaField
        End Get
        Set
            Me.textClassSuaContaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TextStyleDisplay() As String
        Get
            Return Me.textStyleDisplayField
        End Get
        Set
            Me.textStyleDisplayField = value
        End Set
    End Property
End Class
End Namespace
