''' <summary>
''' Setting Mensagem shows the text in a label and beeps; VediMessaggio then reports the check box
''' state, which each load clears.
''' </summary>
Public Class Messaggio
    Public WriteOnly Property Mensagem() As String
        Set(ByVal value As String)
            LabelMessaggio.Text = value
            Beep()
        End Set
    End Property
    Public ReadOnly Property VediMessaggio() As Boolean
        Get
            Return CbMessaggio.Checked
        End Get
    End Property

    Private Sub Messaggio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CbMessaggio.Checked = False
    End Sub
End Class
