' Defines a serializable exception, visible only inside its assembly, whose constructors each pass
' their arguments unchanged to Exception.
Namespace Global.Microsoft.Web.WebView2.Core

    <Serializable> Friend Class EdgeNotFoundException
        Inherits Exception

        Public Sub New()
        End Sub

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub

        ''' <summary>
        ''' The runtime calls this to rebuild a serialized instance.
        ''' </summary>
        Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
