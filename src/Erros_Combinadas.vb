''' <summary>
''' Holds an error count in a text box: the property reads it back with Val and writes it as
''' formatted text, and the key handler lets through only digits 0 to 9 and backspace.
''' </summary>
Public Class Erros_Combinadas

    Public Property Erros As Integer
        Get
            Return Val(TextBoxErros.Text)
        End Get
        Set(ByVal value As Integer)
            TextBoxErros.Text = Format(value, "")
        End Set
    End Property
    Private Sub TextBoxErros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxErros.KeyPress
        Dim Asc1 As Integer = Asc(e.KeyChar)
        If Asc1 >= 48 AndAlso Asc1 <= 57 OrElse Asc1 = 8 Then
            e.KeyChar = e.KeyChar
        Else
            e.KeyChar = ""
        End If
    End Sub
End Class
