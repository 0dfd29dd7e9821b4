''' <summary>
''' Writes basedadoscsn.csn in PercorsoFileProgramma: every combination of 15 numbers out of 25,
''' in ascending lexicographic order, one per line, each number as the letter Chr(64 + n) (1 = "A"
''' ... 25 = "Y"), so the first line is ABCDEFGHIJKLMNO. The 1-based line number is the CSN of
''' the combination (CaricaListaCsn / ElaboraCsn in Lotofacil.18.vb). The file is written under a
''' temporary name and renamed at the end, so it exists only when complete.
''' </summary>
Public Class CriarFileCsn
    Private Const NumeriTotali As Integer = 25
    Private Const NumeriColonna As Integer = 15
    Private Const TotaleCombinazioni As Integer = 3268760   ' C(25,15)

    Private Interrompi As Boolean
    Private InCorso As Boolean

    Private Sub CriarFileCsn_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Interrompi = False
        InCorso = True
        Me.Refresh()
        Dim Fatto As Boolean = False
        Try
            Fatto = CreaFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        InCorso = False
        If Fatto Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Function CreaFile() As Boolean
        Dim NomeFile As String = PercorsoFileProgramma & "\basedadoscsn.csn"
        Dim NomeTemp As String = NomeFile & ".tmp"
        If PercorsoFileProgramma <> "" AndAlso Not System.IO.Directory.Exists(PercorsoFileProgramma) Then
            System.IO.Directory.CreateDirectory(PercorsoFileProgramma)
        End If

        Dim C(NumeriColonna - 1) As Integer
        For I = 0 To NumeriColonna - 1
            C(I) = I + 1
        Next
        Dim Riga(NumeriColonna - 1) As Char
        Dim Conta As Integer = 0

        Using SW As New System.IO.StreamWriter(NomeTemp, False, System.Text.Encoding.ASCII)
            Do
                For I = 0 To NumeriColonna - 1
                    Riga(I) = Chr(C(I) + 64)
                Next
                SW.WriteLine(Riga)
                Conta += 1
                If Conta Mod 20000 = 0 Then
                    ProgressBarCsn.Value = CInt(CLng(Conta) * 100 \ TotaleCombinazioni)
                    Application.DoEvents()
                    If Interrompi Then Exit Do
                End If
                ' Next combination: the rightmost number that can still grow is raised by one and
                ' the numbers after it follow it in sequence.
                Dim P As Integer = NumeriColonna - 1
                Do While P >= 0 AndAlso C(P) = NumeriTotali - NumeriColonna + 1 + P
                    P -= 1
                Loop
                If P < 0 Then Exit Do
                C(P) += 1
                For J = P + 1 To NumeriColonna - 1
                    C(J) = C(J - 1) + 1
                Next
            Loop
        End Using

        If Interrompi Then
            System.IO.File.Delete(NomeTemp)
            Return False
        End If
        If System.IO.File.Exists(NomeFile) Then System.IO.File.Delete(NomeFile)
        System.IO.File.Move(NomeTemp, NomeFile)
        ProgressBarCsn.Value = ProgressBarCsn.Maximum
        Return True
    End Function

    Private Sub ButtonSair_Click(sender As Object, e As EventArgs) Handles ButtonSair.Click
        If InCorso Then
            Interrompi = True
        Else
            Me.Close()
        End If
    End Sub
End Class
