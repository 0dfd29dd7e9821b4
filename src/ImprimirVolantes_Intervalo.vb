''' <summary>
''' Exposes the start and end of a numeric range as Integer properties backed by two text boxes,
''' converting implicitly between box text and number on each get and set.
''' </summary>
Public Class ImprimirVolantes_Intervalo
    Public Property IntervaloApostasInicio() As Integer
        Get
            Return Me.TextBoxInicio.Text
        End Get
        Set(ByVal Value As Integer)
            Me.TextBoxInicio.Text = Value
        End Set
    End Property

    Public Property IntervaloApostasFim() As Integer
        Get
            Return Me.TextBoxFim.Text
        End Get
        Set(ByVal Value As Integer)
            Me.TextBoxFim.Text = Value
        End Set
    End Property
End Class
