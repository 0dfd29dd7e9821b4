''' <summary>
''' Counts how many columns in ListaColonne contain each number from 1 to 25, and shows each count
''' in the DGWcomparar grid with a percentage and a status label. The grid can then be exported as
''' semicolon-separated text. The load handler builds one read-only row per number, asking
''' TipoDezena for the label and StyleRow for the matching style. Both apply the same tests on
''' ArrayDezLF and FisseLF.Fisse, so they must be changed together. The export button is shown only
''' when AtivaGrupoChristal returns True for UserName.
''' </summary>
Public Class verificar
    Private Sub Comparar_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub Comparar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "TelriLix - (verificar Dezenas: " & NomeSistemaLF & ")"
            If AtivaGrupoChristal(UserName) = True Then
                ButtonExportar.Visible = True
            End If

            ' Index 0..24 holds the count for number idz+1. A Colonna value outside 1..25 would
            ' index out of range and jump to the Catch before any row is added.
            Dim contadorcolonna(24) As Integer
            Dim ii As Integer
            Dim idz As Byte, jj As Byte
            For ii = 0 To ListaColonne.Count - 1

                For jj = 0 To ListaColonne(ii).Colonna.Length - 1
                    contadorcolonna(ListaColonne(ii).Colonna(jj) - 1) += 1

                Next

            Next

            For idz = 0 To 24
                Dim dgr As DataGridViewRow = New DataGridViewRow()
                dgr.CreateCells(DGWcomparar)

                dgr.Cells(0).Value = idz + 1
                dgr.Cells(1).Value = contadorcolonna(idz)
                ' Truncated share of columns that contain the number. For example, 7 of 9 columns
                ' gives 700/9 = 77.8, shown as 77%.
                dgr.Cells(2).Value = Int(contadorcolonna(idz) * 100 / ListaColonne.Count) & "%"
                dgr.Cells(3).Value = TipoDezena(idz, contadorcolonna(idz), ListaColonne.Count)
                dgr.ReadOnly = True
                dgr.DefaultCellStyle = StyleRow(idz, contadorcolonna(idz), ListaColonne.Count)

                DGWcomparar.Rows.Add(dgr)
            Next

        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Function StyleRow(x As Byte, Qua As Integer, Col As Integer) As DataGridViewCellStyle

        Dim dgcsDiverso As DataGridViewCellStyle = New DataGridViewCellStyle()
        dgcsDiverso.ForeColor = Color.LightGray

        Dim dgcsIgual As DataGridViewCellStyle = New DataGridViewCellStyle()
        dgcsIgual.ForeColor = Color.Black
        dgcsIgual.Font = New Font("Arial", 9, FontStyle.Bold)

        Dim dgcsOk As DataGridViewCellStyle = New DataGridViewCellStyle()
        dgcsOk.ForeColor = Color.Black

        Dim dgcsErr As DataGridViewCellStyle = New DataGridViewCellStyle()
        dgcsErr.ForeColor = Color.Red
        dgcsErr.Font = New Font("Arial", 9, FontStyle.Bold)

        ' Numbers with ArrayDezLF(x) = 0 get grey text. Otherwise a Fisse mark takes precedence,
        ' and then a count of zero or of every column is red. For example, with 10 columns a count
        ' of 0 or 10 is red, while 1 to 9 is plain black.
        If ArrayDezLF(x) > 0 Then
            If FisseLF.Fisse(x) > 0 Then
                Return dgcsIgual
            Else
                If Qua = 0 Or Qua = Col Then
                    Return dgcsErr
                Else
                    Return dgcsOk
                End If
            End If
        Else
            Return dgcsDiverso
        End If
    End Function
    Function TipoDezena(x As Byte, Qua As Integer, Col As Integer) As String

        ' Uses the same branch order as StyleRow, so each label (Fixa, Erro.., Ok or empty)
        ' matches its row's style.
        If ArrayDezLF(x) > 0 Then
            If FisseLF.Fisse(x) > 0 Then
                Return "Fixa"
            Else
                If Qua = 0 Or Qua = Col Then
                    Return "Erro.."
                Else
                    Return "Ok"
                End If
            End If
        Else
            Return ""
        End If

    End Function

    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    Private Sub ButtonExportar_Click(sender As Object, e As EventArgs) Handles ButtonExportar.Click
        If DGWcomparar.Rows.Count = 0 Then
            MsgBox("Não tem linhas para salvar!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            SaveFileDialogExportar.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            If SaveFileDialogExportar.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim sw As System.IO.StreamWriter = Nothing
                Try
                    sw = System.IO.File.CreateText(SaveFileDialogExportar.FileName)

                    Dim StTesta As String = ""
                    Dim uu As Byte
                    ' Header line joins column titles with ';' and leaves no trailing separator.
                    ' The Byte counters here and below keep this loop to at most 256 columns.
                    For uu = 0 To DGWcomparar.Columns.Count - 1
                        StTesta += DGWcomparar.Columns(uu).HeaderText
                        If uu < DGWcomparar.Columns.Count - 1 Then
                            StTesta += ";"
                        End If
                    Next uu
                    sw.WriteLine(StTesta)

                    Dim i As Integer
                    Dim j As Byte

                    For i = 0 To DGWcomparar.Rows.Count - 1

                        StTesta = ""

                        For j = 0 To DGWcomparar.Rows(i).Cells.Count - 1
                            ' Format with no format string turns each cell value (number, percent
                            ' text, label) into text. The separator is skipped after the last
                            ' column.
                            StTesta += Format(DGWcomparar.Rows(i).Cells(j).Value)
                            If j < DGWcomparar.Columns.Count - 1 Then
                                StTesta += ";"
                            End If
                        Next j

                        sw.WriteLine(StTesta)

                    Next i

                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    ' Closing in Finally releases the file even when a write fails and the error
                    ' message is shown.
                    If sw IsNot Nothing Then sw.Close()
                End Try
            End If
        End If
    End Sub
End Class
