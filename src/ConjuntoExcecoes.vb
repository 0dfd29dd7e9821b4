''' <summary>
''' Edits a comma-separated list of rules for one set, where each rule is either a single number or
''' a pair "a&gt;b", and no number may exceed the set's group count. Conj must be set, through Conj2
''' or directly, before the form loads, because Load reads that set's group count into Gru. OK
''' strips spaces, validates and normalizes the text. A failed check sets Ecancel, so FormClosing
''' cancels the next close once. StringaRegra lets callers read or preset the text.
''' </summary>
Public Class ConjuntoExcecoes
    Public Conj As Integer, Gru As Integer

    Public WriteOnly Property Conj2 As Integer
        Set(value As Integer)
            Conj = value
        End Set
    End Property
    Public Property StringaRegra As String
        Get
            Return TextBoxRegras.Text
        End Get
        Set(value As String)
            TextBoxRegras.Text = value
        End Set
    End Property

    Private Ecancel As Boolean

    Private Sub ConjuntoExcecoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no Grupos array, Gru is 0, so any value above 0 later fails validation.
        If IsNothing(Conjuntos.Conjuntos(Conj).Grupos) = False Then
            Gru = Conjuntos.Conjuntos(Conj).Grupos.Length
        Else
            Gru = 0
        End If
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Try
            Dim C1() As String, X As Integer, regras As String, C4() As String
            regras = TextBoxRegras.Text
            regras = regras.Replace(" ", "")
            ' The stripped text is written back so the box shows what was actually checked.
            TextBoxRegras.Text = regras
            C1 = regras.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
            Ecancel = False
            For X = 0 To C1.Length - 1
                If C1(X).Contains(">") = True Then
                    C4 = C1(X).Split(New String() {">"}, StringSplitOptions.RemoveEmptyEntries)
                    ' Inputs like "3>" or "1>2>3" split into a part count other than 2 and are
                    ' rejected.
                    If IsNothing(C4) = False AndAlso C4.Length = 2 Then
                        For Y As Byte = 0 To C4.Length - 1
                            ' Val compares each side to Gru; with Gru = 3, "2>5" fails on 5.
                            If Val(C4(Y)) > Gru Then
                                Ecancel = True
                                MsgBox("O valor é superior à quantidade de grupos do conjunto." & vbCrLf & "Valor=" & C4(Y), vbCritical)
                                Exit Sub
                            End If
                        Next
                    Else
                        Ecancel = True
                        MsgBox("Valores não configurados corretamente." & vbCrLf & "Valor=" & C1(X), vbCritical)
                        Exit Sub
                    End If
                    ' Pairs are stored in ascending order, so "5>2" becomes "2>5".
                    If Val(C4(0)) > Val(C4(1)) Then
                        C1(X) = C4(1) & ">" & C4(0)
                    End If
                Else
                    If Val(C1(X)) > Gru Then
                        Ecancel = True
                        MsgBox("O valor é superior à quantidade de grupos do conjunto." & vbCrLf & "Valor=" & C1(X), vbCritical)
                        Exit Sub
                    End If
                End If
            Next
            ' Empty entries were dropped by the split, so "1,,2" is rebuilt as "1,2".
            TextBoxRegras.Text = String.Join(",", C1)
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Private Sub ButtonCancelar_Click(sender As Object, e As EventArgs) Handles ButtonCancelar.Click
        TextBoxRegras.Text = ""
    End Sub

    Private Sub ConjuntoExcecoes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Ecancel
        ' Resetting here means only the single close attempt after a failure is blocked.
        Ecancel = False
    End Sub

    Private Sub TextBoxRegras_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxRegras.KeyPress
        Select Case Asc(e.KeyChar)
            ' Only digits, backspace, space, '>' and ',' pass; any other key is swallowed by
            ' replacing it with Chr(0).
            Case 48 To 57, 8, 32, 62, 44
                e.KeyChar = e.KeyChar
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

    Private Sub ButtonEstatistica_Click(sender As Object, e As EventArgs) Handles ButtonEstatistica.Click
        ' Statistics need at least one group; the current set index is passed on before opening
        ' the dialog.
        If Gru = 0 Then
            MsgBox("Não tem Grupos para gerar uma estatística!", vbInformation)
        Else
            ConjuntoEstatistica.Conj2 = Conj
            ConjuntoEstatistica.ShowDialog()
        End If
    End Sub
End Class
