Imports System
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios
    ' Reply types of the Sorteios service that Sorteios.vb names (TagCarringo*, TagSeparatoriGiochi).
    ' No code of the program reads their members, so they hold none; the reply's elements are skipped.

    <Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://telmetec2.com/")> _
    Public Class TipoCarrinhoLotofacil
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
