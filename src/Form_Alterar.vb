''' <summary>
''' Zeroes the NumeriPresenti and NumeriAssenti entries at every position where ArrayDezLF is zero,
''' either in all groups of GruppoCondB or in a chosen range. It then calls Lotofacil.AssegnaFiltroB
''' and closes. GruppoCondB must be filled before the form loads, since the spinners are sized from
''' its length.
''' </summary>
Public Class Form_Alterar
    Private Sub Form_Alterar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AssegnaNudAlterarDezenas()

        RbAlterarTodos.Checked = True

    End Sub

    Public Sub AssegnaNudAlterarDezenas()

        NudInicio.Minimum = 1
        ' Spinners count groups from 1, and the loops subtract 1 to index the array.
        NudInicio.Maximum = GruppoCondB.Length
        NudInicio.Value = 1

        NudFim.Minimum = 1
        NudFim.Maximum = GruppoCondB.Length
        NudFim.Value = GruppoCondB.Length

    End Sub

    Private Sub RbAlterarGama_CheckedChanged(sender As Object, e As EventArgs) Handles RbAlterarGama.CheckedChanged

        PanelGama.Enabled = sender.Checked

    End Sub

    Private Sub ButtonAlterar_Click(sender As Object, e As EventArgs) Handles ButtonAlterar.Click
        Dim Rispo As MsgBoxResult
        Dim MyTesto As String = ""

        If RbAlterarTodos.Checked Then
            MyTesto = "Alterar todos os grupos?"
        Else
            MyTesto = "Alterar os grupos de " & NudInicio.Value & " a " & NudFim.Value & "?"
        End If

        ' Styles 2 + 1 + 32 sum to 35, the value of YesNoCancel with the question icon. Cancel
        ' leaves the form open.
        Rispo = MsgBox(MyTesto, CType(MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MsgBoxStyle))
        If Rispo = MsgBoxResult.Yes Then

            If RbAlterarTodos.Checked Then
                For nGrupp As Integer = 0 To GruppoCondB.Length - 1
                    For A As Byte = 0 To 24
                        If ArrayDezLF(A) = 0 Then
                            GruppoCondB(nGrupp).NumeriPresenti(A) = 0
                            GruppoCondB(nGrupp).NumeriAssenti(A) = 0
                        End If
                    Next
                Next
            Else
                ' With Inicio 2 and Fim 4, indices 1 to 3 are cleared. If Inicio exceeds Fim,
                ' nothing runs.
                For nGrupp As Integer = NudInicio.Value - 1 To NudFim.Value - 1
                    For A As Byte = 0 To 24
                        If ArrayDezLF(A) = 0 Then
                            GruppoCondB(nGrupp).NumeriPresenti(A) = 0
                            GruppoCondB(nGrupp).NumeriAssenti(A) = 0
                        End If
                    Next
                Next
            End If

            ' Runs after clearing, so it sees the updated groups.
            Lotofacil.AssegnaFiltroB()
            Me.Close()

        ElseIf Rispo = MsgBoxResult.No Then
            Me.Close()
        End If

    End Sub

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click

        Me.Close()

    End Sub

End Class
