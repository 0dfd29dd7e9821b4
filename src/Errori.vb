''' <summary>
''' Shows an error message: callers set Erro before the form loads, and on load the message is
''' appended to the text box after two blank lines, with HTML line-break tags turned into CRLF line
''' breaks.
''' </summary>
Public Class Errori
    Dim Errore As String

    Public WriteOnly Property Erro() As String
        Set(ByVal Value As String)
            Errore = Value
        End Set
    End Property
    Private Sub Errori_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextBoxErrore.Text += Cambia(vbCrLf & vbCrLf & Errore)
    End Sub
    ''' <summary>
    ''' Replaces each "&lt;br /&gt;", then each "&lt;br/&gt;", with CRLF by repeated find, remove
    ''' and insert; "a&lt;br/&gt;b" becomes "a", CRLF, "b", while "&lt;br&gt;" stays unchanged.
    ''' </summary>
    Public Function Cambia(S As String) As String
        Dim Pos As Integer
        Do
            Pos = S.IndexOf("<br />")
            If Pos = -1 Then Exit Do
            S = S.Remove(Pos, 6)
            S = S.Insert(Pos, vbCrLf)
        Loop While Not Pos = -1
        Do
            Pos = S.IndexOf("<br/>")
            If Pos = -1 Then Exit Do
            S = S.Remove(Pos, 5)
            S = S.Insert(Pos, vbCrLf)
        Loop While Not Pos = -1
        Return S
    End Function
End Class
