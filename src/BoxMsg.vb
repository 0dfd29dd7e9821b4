''' <summary>
''' Mensagem writes its value into the label, and CB reads back the checkbox's current checked
''' state.
''' </summary>
Public Class BoxMsg

    Public WriteOnly Property Mensagem As String
        Set(value As String)
            Me.LabelTexto.Text = value
        End Set
    End Property

    Public ReadOnly Property CB As Boolean
        Get
            Return CbNaoMostrarMais.Checked
        End Get
    End Property

End Class
