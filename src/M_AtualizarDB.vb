Imports ICSharpCode.SharpZipLib.Zip


Module M_AtualizarDB

    ''' <summary>
    ''' Selects the update mode, either "form" or "aplicativo". Any other value makes the click
    ''' handler and the timer tick do nothing.
    ''' </summary>
    Public RespostaAtualizarDB As String
    ''' <summary>
    ''' Countdown in timer ticks. In "aplicativo" mode, -1 means no countdown is running yet.
    ''' Pro_Terminato sets it to 60 when the external updater exits.
    ''' </summary>
    Public Secondi60 As Integer = -1
    Public ConsentiAtualizarDB As Boolean = True

    ''' <summary>
    ''' In "aplicativo" mode the external updater is tried first. The dialog is shown instead when
    ''' the check or download fails, the launch fails, or an exception escapes.
    ''' </summary>
    Sub Sub_MenuP_AtualizarResultados_Click()

        If RespostaAtualizarDB = "form" Then

            ExecutarFormAtualizarDB()


        ElseIf RespostaAtualizarDB = "aplicativo" Then

            Try

                If VerificarUpdateDB() Then

                    If Not ExecutarUpdateDB() Then

                        ExecutarFormAtualizarDB()

                    End If

                Else

                    ExecutarFormAtualizarDB()

                End If

            Catch ex As Exception

                ' ExecutarUpdateDB disables the menu item before starting the process, so it is
                ' re-enabled here before falling back.
                Lotofacil.MenuP_AtualizarResultados.Enabled = True
                ExecutarFormAtualizarDB()

            End Try

        End If

    End Sub


    ''' <summary>
    ''' Returns True when the updater executable is already current or a newer package was
    ''' downloaded and extracted. The package name comes from WebService.FileZipUpdateDB.
    ''' </summary>
    Function VerificarUpdateDB() As Boolean

        Try


            Dim PathDir As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Telmetec\updatedb"
            Dim PathFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Telmetec\updatedb\UpdateDB.exe"

            Dim FileZip As String = WebService.FileZipUpdateDB()


            If Not IO.File.Exists(PathFile) Then

                If Not IO.Directory.Exists(PathDir) Then

                    IO.Directory.CreateDirectory(PathDir)

                End If

                If BaixarUpdateDB(FileZip, PathDir) Then

                    Return True

                Else

                    Return False

                End If

            Else

                ' VersaoExe returns -1 on failure, so any parsed package version of zero or more
                ' forces a new download.
                Dim VersaoInstalada As Integer = VersaoExe()

                If CInt(Val(Mid(FileZip, 12, 4))) > VersaoInstalada Then

                    ' The folder is emptied first so extraction does not mix old and new files. If
                    ' deletion fails, the caller falls back to the dialog.
                    If EliminarFilesNaPastaUpDateDB(PathDir) Then

                        If BaixarUpdateDB(FileZip, PathDir) Then

                            Return True

                        Else

                            Return False

                        End If

                    Else

                        Return False

                    End If

                Else

                    Return True

                End If

            End If

        Catch ex As Exception

            Return False

        End Try

    End Function


    ''' <summary>
    ''' Deletes top-level files only and leaves subfolders alone. Files deleted before a failure
    ''' stay deleted.
    ''' </summary>
    Function EliminarFilesNaPastaUpDateDB(ByVal PathDir As String) As Boolean

        Try

            Dim myFiles() As String
            myFiles = System.IO.Directory.GetFiles(PathDir, "*.*")

            For i As Integer = 0 To myFiles.Length - 1
                IO.File.Delete(myFiles(i))
            Next

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function


    Function VersaoExe() As Integer

        Try

            Dim PathFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Telmetec\updatedb\UpdateDB.exe"

            Dim Version As String = FileVersionInfo.GetVersionInfo(PathFile).FileVersion.Replace(".", "")

            Return CInt(Val(Version))

        Catch ex As Exception

            Return -1

        End Try

    End Function


    Function ExecutarFormAtualizarDB() As Boolean

        Try

            AtualizarDbNovo.NomeJogoProperty = "Lotofacil"
            AtualizarDbNovo.IconaProperty = My.Resources.LogogLf2
            ' ShowDialog blocks until the form closes, and Dispose then releases it.
            AtualizarDbNovo.ShowDialog()
            AtualizarDbNovo.Dispose()


            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function


    ''' <summary>
    ''' Returns True once the process starts, not when the update finishes.
    ''' </summary>
    Function ExecutarUpdateDB() As Boolean

        Try

            Dim PathFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Telmetec\updatedb\UpdateDb.exe"
            Dim Proc As New Process()
            With Proc
                .StartInfo.FileName = PathFile
                .StartInfo.Arguments = "Lotofacil " & UserName
                .StartInfo.UseShellExecute = False
                ' EnableRaisingEvents is required for the Exited event to fire.
                .EnableRaisingEvents = True
            End With
            AddHandler Proc.Exited, AddressOf Pro_Terminato
            ' Keeping -1 makes timer ticks idle until the process exits, while the menu stays
            ' disabled.
            Secondi60 = -1
            Lotofacil.TimerDB.Start()
            Lotofacil.MenuP_AtualizarResultados.Enabled = False
            Lotofacil.MenuP_AtualizarResultados.BackColor = Color.Gainsboro
            Proc.Start()


            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    Function BaixarUpdateDB(ByVal FileZip As String, ByVal PathDir As String) As Boolean
        Try
            Dim Credenziali As New Net.NetworkCredential("USERNAME", "PASSWORD", "www.telmetec.example")
            Dim FullFileZip As String = PathDir & "\" & FileZip
            Dim myUri As New Uri("https://www.telmetec.example/public/App/UpdateDB/" & FileZip)

            ' Downloads with overwrite on, no progress UI and a 100000 ms timeout, saving the zip
            ' into the folder it is extracted to.
            My.Computer.Network.DownloadFile(myUri, FullFileZip, Credenziali, False, 100000, True)
            Dim fzip As New FastZip
            ' An empty filter extracts every entry. The zip stays in the folder, so the next
            ' cleanup deletes it too.
            fzip.ExtractZip(FullFileZip, PathDir, "")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Sub Sub_TimerDB_Tick()

        If RespostaAtualizarDB = "form" Then

            Secondi60 -= 1

            If AtualizarDbNovo.Created Then

                AtualizarDbNovo.ButtonAtualizar.Text = Format(Secondi60, "") & " Atualizar"

            End If

            If Secondi60 = 0 Then

                ConsentiAtualizarDB = True

                If AtualizarDbNovo.Created Then
                    AtualizarDbNovo.ButtonAtualizar.Enabled = True
                    AtualizarDbNovo.ButtonAtualizar.Text = "Atualizar"
                End If


                Lotofacil.TimerDB.Stop()

            End If

        ElseIf RespostaAtualizarDB = "aplicativo" Then

            ' After the updater exits, this branch counts 60 ticks and then restores the menu
            ' text, colour and enabled state.
            If Secondi60 <> -1 Then

                Secondi60 -= 1

                Lotofacil.MenuP_AtualizarResultados.Text = Secondi60 & " Atualizar resultados"

                If Secondi60 = 0 Then

                    Lotofacil.MenuP_AtualizarResultados.Text = "Atualizar resultados"
                    Lotofacil.MenuP_AtualizarResultados.Enabled = True
                    Lotofacil.MenuP_AtualizarResultados.BackColor = Color.Khaki
                    Lotofacil.TimerDB.Stop()

                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Only sets the counter and leaves all UI changes to the timer tick.
    ''' </summary>
    Sub Pro_Terminato(ByVal sender As System.Diagnostics.Process, ByVal e As System.EventArgs)

        Secondi60 = 60

    End Sub

End Module
