' Lets the user choose a text file and writes each entry of ListaColonne to it as one line of
' two-digit numbers separated by a chosen delimiter. The save dialog opens in PercorsoCartellaTxt,
' and the OK button is enabled only when TipoUtente is "assinante". Before writing, a missing
' target folder can be created on request. After a successful write, the folder is stored in
' PercorsoCartellaTxt and in the registry, so the next dialog opens there.
Imports System.IO

Public Class ExportaTxt

    Private Sub ButtonAbrir_Click(sender As Object, e As EventArgs) Handles ButtonAbrir.Click


        SaveFileDialogTxt.InitialDirectory = PercorsoCartellaTxt
        Dim resultado = SaveFileDialogTxt.ShowDialog()
        If resultado = DialogResult.OK Then
            TextBoxPath.Text = SaveFileDialogTxt.FileName

            If TipoUtente = "assinante" Then
                ButtonOk.Enabled = True

            End If
        End If

    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click

        ' With nothing to export, this returns before any file or folder is touched.
        If ListaColonne.Count = 0 Then
            MsgBox("Não tem combinações para exportar!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim listaDeStringheDaEsportare As String
        Dim NomeFile As String = TextBoxPath.Text


        Dim fileZero As FileInfo = New FileInfo(NomeFile)
        Dim dirZero As DirectoryInfo = New DirectoryInfo(fileZero.DirectoryName)

        If dirZero.Exists = False Then
            ' The user must confirm before the folder is created; Cancel aborts the export without
            ' writing anything.
            Dim s = MsgBox("O caminho especificado não existe, criar uma nova pasta em " & dirZero.FullName & "?", vbOKCancel Or vbInformation)
            If s = vbOK Then
                Try
                    dirZero.Create()

                Catch ex As Exception
                    InviaEmailErrori(ex, "try=1", False)
                    MsgBox(ex.Message, vbCritical)
                    Exit Sub
                End Try
            Else
                Exit Sub
            End If
        End If

        Dim delimitatore As Char
        Dim sw As StreamWriter = Nothing


        Try
            sw = File.CreateText(NomeFile)
            delimitatore = AssegnaDelimit()

            For i = 0 To ListaColonne.Count - 1
                listaDeStringheDaEsportare = ""
                For m As Byte = 0 To ListaColonne.Item(i).Colonna.Length - 1
                    ' The "0#" format pads each value to two digits, so 7 becomes "07" and 12
                    ' stays "12".
                    listaDeStringheDaEsportare &= Format(ListaColonne.Item(i).Colonna(m), "0#")
                    ' The delimiter goes only between values, so [3, 15, 22] with ";" gives
                    ' "03;15;22".
                    If m <> ListaColonne.Item(i).Colonna.Length - 1 Then listaDeStringheDaEsportare &= delimitatore
                Next
                sw.WriteLine(listaDeStringheDaEsportare)
            Next

            SalvaPercorsoCartellaTxt(NomeFile)

        Catch ex As Exception
            InviaEmailErrori(ex, "try=2", False)
            ' Access-denied errors are recognised by the lowercased Portuguese text "foi negado"
            ' and get extra advice about the save location.
            If LCase(ex.Message).Contains("foi negado") Then
                MsgBox("Mensagem de erro:" & vbNewLine & ex.Message & vbNewLine & vbCr & vbCr &
                       "Solução:" & vbNewLine &
                           "salvar o jogo em um diretório que não seja o diretório de ""arquivo de programas"" (program files) ou um dos seus sub-diretórios!", vbCritical)
            Else
                MsgBox("Mensagem de erro:" & vbNewLine & ex.Message, vbCritical)
            End If
        Finally
            ' Closing here runs whether the loop finished or threw, which releases the file.
            If sw IsNot Nothing Then sw.Close()

        End Try

        ' The form closes after both success and failure, because the Catch block does not exit
        ' early.
        Me.Close()

    End Sub

    Public Function AssegnaDelimit() As Char

        If RbTabulacao.Checked = True Then
            Return vbTab

        ElseIf RbVirgula.Checked = True Then
            Return ","

        ElseIf RbPontoVirgula.Checked = True Then
            Return ";"

        ElseIf RbEspaco.Checked = True Then
            Return " "

        ElseIf RbHifen.Checked = True Then
            Return "-"

        Else
            ' This fallback applies when none of the five radio buttons is checked, and it takes
            ' the first character of the text box.
            Return CChar(TextBoxCaracter.Text)

        End If

    End Function

    Private Sub ExportaTxt_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Me.Dispose()

    End Sub

    Public Sub SalvaPercorsoCartellaTxt(NomeFile As String)

        Try
            Dim fileZero As FileInfo = New FileInfo(NomeFile)
            PercorsoCartellaTxt = fileZero.DirectoryName

            'Write a new STRING
            Dim regKey As Microsoft.Win32.RegistryKey
            Dim subKeyName As String = "Software\TelriLix"
            ' CreateSubKey opens the key if it already exists and creates it otherwise.
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(subKeyName)
            regKey.SetValue("PathTxt", PercorsoCartellaTxt)
            regKey.Close()

        Catch ex As Exception
            ' The in-memory folder is already updated, so a registry failure is only reported and
            ' the export still counts as done.
            InviaEmailErrori(ex, "", False)


        End Try

    End Sub

End Class
