''' <summary>
''' Exposes AlturaLinha as a Single that reads and writes NUDAlturaLinhasBolao.Value directly, with
''' no separate stored copy.
''' </summary>
Public Class Valores
    Public Property AlturaLinha As Single
        Get
            Return NUDAlturaLinhasBolao.Value
        End Get
        Set(value As Single)
            NUDAlturaLinhasBolao.Value = value
        End Set
    End Property
End Class
