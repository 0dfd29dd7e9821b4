Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
    ' Reply types of the Sorteios service that Sorteios.vb names (TagCarringo*, TagSeparatoriGiochi).
    ' They hold only the members the program reads (NavegadorWv: the id of the cart's button); the
    ' reply's other elements are skipped.

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoCarrinhoLotofacil
        Public Property Colocarnocarrinho As String
    End Class

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoCarrinhoLotomania
    End Class

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoCarrinhoLotomania2019
    End Class

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoCarrinhoMegasena
    End Class

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoCarrinhoDuplasena
    End Class

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoCarrinhoQuina
    End Class

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoObj
    End Class
End Namespace
