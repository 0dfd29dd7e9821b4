''' <summary>
''' Marks cells in the shared GruppoCondB groups, where each group holds two parallel flag arrays,
''' NumeriPresenti and NumeriAssenti, with 1 meaning marked. Each button works over either every
''' group or a 1-based "from/to" range picked with the two numeric selectors. It then fills one
''' array from the other, either by whole rows of five cells or cell by cell, or clears it. Every
''' handler ends by calling AssegnaFiltroB so the changed flags are applied. The UltimoG setter
''' should run before the form loads, because the load step uses its value to preset the range.
''' </summary>
Public Class Form_Completar
    ''' <summary>
    ''' Holds one more than the value given to UltimoG, so the range starts just after that group.
    ''' </summary>
    Private UltimoGrupo As Integer

    ''' <summary>
    ''' Setting 3 here makes the "from" selector open at group 4.
    ''' </summary>
    Public WriteOnly Property UltimoG As Integer
        Set(value As Integer)
            UltimoGrupo = value + 1
        End Set
    End Property

    Private Sub Form_Completar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AssegnaNudCompletarGrupos()
    End Sub

    ''' <summary>
    ''' Both selectors allow 1 to the group count, and "to" defaults to the last group, so the
    ''' default range runs from UltimoGrupo to the end.
    ''' </summary>
    Public Sub AssegnaNudCompletarGrupos()
        NUDde.Minimum = 1
        NUDde.Maximum = GruppoCondB.Length
        NUDde.Value = UltimoGrupo
        NUDa.Minimum = 1
        NUDa.Maximum = GruppoCondB.Length
        NUDa.Value = GruppoCondB.Length
    End Sub

    Private Sub ButtonLinhasVioletas_Click(sender As Object, e As EventArgs) Handles ButtonLinhasVioletas.Click
        If IsNothing(GruppoCondB) Then Exit Sub

        Dim i_da, i_a As Integer

        ' The selectors count groups from 1, and the loop subtracts one to index the array. If
        ' "from" is greater than "to", no group changes, but AssegnaFiltroB still runs.
        If RbTodos.Checked Then
            i_da = 1
            i_a = GruppoCondB.Length
        ElseIf RbDeA.Checked Then
            i_da = NUDde.Value
            i_a = NUDa.Value
        Else
            MsgBox("selecionar uma opção!", vbExclamation)
            Exit Sub
        End If

        For i_grp = i_da - 1 To i_a - 1

            ' Clearing first means the result depends only on the current NumeriPresenti, not on
            ' earlier absent marks.
            For i_num As Byte = 0 To GruppoCondB(i_grp).NumeriAssenti.Length - 1
                GruppoCondB(i_grp).NumeriAssenti(i_num) = 0
            Next


            ' Cells are read in rows of five, so the array length must be a multiple of five.
            For i_liha As Byte = 0 To GruppoCondB(i_grp).NumeriPresenti.Length - 1 Step 5

                Dim oky As Boolean = False
                ' A row with no present cell stays all 0 in NumeriAssenti. For example, a present
                ' row of 0,1,0,0,1 gives an absent row of 1,0,1,1,0.
                For z As Byte = i_liha To i_liha + 4
                    If GruppoCondB(i_grp).NumeriPresenti(z) = 1 Then
                        oky = True
                        Exit For
                    End If
                Next

                If oky Then
                    For z As Byte = i_liha To i_liha + 4
                        If GruppoCondB(i_grp).NumeriPresenti(z) = 0 Then
                            GruppoCondB(i_grp).NumeriAssenti(z) = 1
                        End If
                    Next
                End If

            Next

        Next

        Lotofacil.AssegnaFiltroB()
    End Sub

    Private Sub ButtonQuadrantesVioletas_Click(sender As Object, e As EventArgs) Handles ButtonQuadrantesVioletas.Click
        Dim i_da, i_a As Integer

        If RbTodos.Checked Then
            i_da = 1
            i_a = GruppoCondB.Length
        ElseIf RbDeA.Checked Then
            i_da = NUDde.Value
            i_a = NUDa.Value
        Else
            MsgBox("selecionar uma opção!", vbExclamation)
            Exit Sub
        End If

        ' This version does not reset first, so existing absent marks stay. Every cell not present
        ' across the whole group is then added, whatever row it is in.
        For i_grp As Integer = i_da - 1 To i_a - 1
            For i_num As Byte = 0 To GruppoCondB(i_grp).NumeriPresenti.Length - 1

                If GruppoCondB(i_grp).NumeriPresenti(i_num) = 0 Then
                    GruppoCondB(i_grp).NumeriAssenti(i_num) = 1
                End If
            Next
        Next

        Lotofacil.AssegnaFiltroB()
    End Sub

    Private Sub ButtonLimparVioletas_Click(sender As Object, e As EventArgs) Handles ButtonLimparVioletas.Click
        Dim i_da, i_a As Integer

        If RbTodos.Checked Then
            i_da = 1
            i_a = GruppoCondB.Length
        ElseIf RbDeA.Checked Then
            i_da = NUDde.Value
            i_a = NUDa.Value
        Else
            MsgBox("selecionar uma opção!", vbExclamation)
            Exit Sub
        End If

        For i_grp As Integer = i_da - 1 To i_a - 1
            ' Only NumeriAssenti is cleared, and NumeriPresenti is left as it is.
            For i_num As Byte = 0 To GruppoCondB(i_grp).NumeriAssenti.Length - 1

                GruppoCondB(i_grp).NumeriAssenti(i_num) = 0
            Next
        Next

        Lotofacil.AssegnaFiltroB()
    End Sub

    Private Sub ButtonLinhasVermelhas_Click(sender As Object, e As EventArgs) Handles ButtonLinhasVermelhas.Click
        If IsNothing(GruppoCondB) Then Exit Sub

        Dim i_da, i_a As Integer

        If RbTodos.Checked Then
            i_da = 1
            i_a = GruppoCondB.Length
        ElseIf RbDeA.Checked Then
            i_da = NUDde.Value
            i_a = NUDa.Value
        Else
            MsgBox("selecionar uma opção!", vbExclamation)
            Exit Sub
        End If

        ' This handler mirrors the violet rows handler with the arrays swapped. It clears the
        ' present flags, then fills them from rows that have at least one absent cell.
        For i_grp = i_da - 1 To i_a - 1

            For i_num As Byte = 0 To GruppoCondB(i_grp).NumeriPresenti.Length - 1
                GruppoCondB(i_grp).NumeriPresenti(i_num) = 0
            Next


            For i_liha As Byte = 0 To GruppoCondB(i_grp).NumeriAssenti.Length - 1 Step 5

                Dim oky As Boolean = False
                For z As Byte = i_liha To i_liha + 4
                    If GruppoCondB(i_grp).NumeriAssenti(z) = 1 Then
                        oky = True
                        Exit For
                    End If
                Next

                If oky Then
                    For z As Byte = i_liha To i_liha + 4
                        If GruppoCondB(i_grp).NumeriAssenti(z) = 0 Then
                            GruppoCondB(i_grp).NumeriPresenti(z) = 1
                        End If
                    Next
                End If

            Next

        Next

        Lotofacil.AssegnaFiltroB()
    End Sub

    Private Sub ButtonQuadrantesVermelhas_Click(sender As Object, e As EventArgs) Handles ButtonQuadrantesVermelhas.Click
        Dim i_da, i_a As Integer

        If RbTodos.Checked Then
            i_da = 1
            i_a = GruppoCondB.Length
        ElseIf RbDeA.Checked Then
            i_da = NUDde.Value
            i_a = NUDa.Value
        Else
            MsgBox("selecionar uma opção!", vbExclamation)
            Exit Sub
        End If

        For i_grp = i_da - 1 To i_a - 1
            ' Like the violet quadrants handler, it keeps earlier present marks and adds every
            ' cell not marked absent.
            For i_num As Byte = 0 To GruppoCondB(i_grp).NumeriAssenti.Length - 1

                If GruppoCondB(i_grp).NumeriAssenti(i_num) = 0 Then
                    GruppoCondB(i_grp).NumeriPresenti(i_num) = 1
                End If
            Next
        Next

        Lotofacil.AssegnaFiltroB()
    End Sub

    Private Sub ButtonLimparVermelhas_Click(sender As Object, e As EventArgs) Handles ButtonLimparVermelhas.Click
        Dim i_da, i_a As Integer

        If RbTodos.Checked Then
            i_da = 1
            i_a = GruppoCondB.Length
        ElseIf RbDeA.Checked Then
            i_da = NUDde.Value
            i_a = NUDa.Value
        Else
            MsgBox("selecionar uma opção!", vbExclamation)
            Exit Sub
        End If

        For i_grp As Integer = i_da - 1 To i_a - 1
            ' Only NumeriPresenti is reset, and the absent flags in the range are kept.
            For i_num As Byte = 0 To GruppoCondB(i_grp).NumeriPresenti.Length - 1

                GruppoCondB(i_grp).NumeriPresenti(i_num) = 0
            Next
        Next

        Lotofacil.AssegnaFiltroB()
    End Sub

End Class
