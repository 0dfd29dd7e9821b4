''' <summary>
''' Lets the user edit and export the shared condition groups held in GruppoCondB and GruppoCondLF.
''' Each GruppoCondB entry carries two parallel flag arrays, NumeriPresenti and NumeriAssenti. The
''' buttons set, clear, swap or derive one array from the other, over either every group or a
''' 1-based range picked with paired NumericUpDown controls. Every editing handler ends by calling
''' AssegnaFiltroB on My.Forms.Lotofacil so that form reflects the changed arrays. The export
''' routines write the groups to a file chosen through one shared SaveFileDialog, and the checkboxes
''' mirror the shared Combinadas_* flags in both directions.
''' </summary>
Public Class FormBratevia
    ''' <summary>
    ''' Folder of the last file saved through SaveFileDialogExportar. It starts empty and falls back
    ''' to MyDocuments on the first export. All four export routines share it, so the dialog reopens
    ''' wherever the previous export of any kind was saved.
    ''' </summary>
    Private PathExportarCombinadas As String = ""

    ''' <summary>
    ''' Syncs the checkboxes first, then sizes the three pairs of range selectors to the current
    ''' group count. When GruppoCondB is Nothing the selectors keep their designer ranges.
    ''' </summary>
    Private Sub FormBratevia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AssegnaCb()
        Try
            If IsNothing(GruppoCondB) = False Then
                AssegnaNudCompletarGrupos()
                AssegnaNudAlterarDezenas()
                AssegnaNudInverterDezenas()
            End If
        Catch ex As Exception
            ' Reports the failure through InviaEmailErrori together with the group count, or
            ' "Nothing", and shows the stack trace. The inner Try handles a failure that happens
            ' while reporting, so the form still opens.
            Try
                Dim QuaGru As String
                If IsNothing(GruppoCondB) = True Then
                    QuaGru = "Nothing"
                Else
                    QuaGru = GruppoCondB.Length
                End If
                InviaEmailErrori(ex, "Try=ex&QuaGru=" & QuaGru, False)
                MsgBox(ex.StackTrace, MsgBoxStyle.Critical)
            Catch ex2 As Exception
                InviaEmailErrori(ex2, "Try=ex2", False)
                MsgBox(ex2.StackTrace, MsgBoxStyle.Critical)
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Ranges are 1-based group numbers. The start defaults to the first group and the end to the
    ''' last, so an untouched pair selects every group. The handlers subtract 1 from these values to
    ''' index GruppoCondB.
    ''' </summary>
    Sub AssegnaNudInverterDezenas()
        NudInicioInverter.Minimum = 1
        NudInicioInverter.Maximum = GruppoCondB.Length
        NudInicioInverter.Value = 1

        NudFimInverter.Minimum = 1
        NudFimInverter.Maximum = GruppoCondB.Length
        NudFimInverter.Value = GruppoCondB.Length
    End Sub

    ''' <summary>
    ''' Moves every NumeriAssenti flag onto NumeriPresenti for positions 0 to 24, over all groups or
    ''' over the selected range. Positions already set in NumeriPresenti stay set. Afterwards no
    ''' processed position is flagged in both arrays.
    ''' </summary>
    Private Sub ButtonTrocaEmVermelhas_Click(sender As Object, e As EventArgs) Handles ButtonTrocaEmVermelhas.Click

        If RbInverterTodos.Checked = True Then
            For n = 0 To GruppoCondB.Length - 1
                For nn = 0 To 24
                    If GruppoCondB(n).NumeriAssenti(nn) = 1 Then
                        GruppoCondB(n).NumeriPresenti(nn) = 1
                        GruppoCondB(n).NumeriAssenti(nn) = 0
                    End If
                Next
            Next
        Else
            ' Example: start 2 and end 4 process indices 1 to 3. If the start exceeds the end, the
            ' loop runs zero times and nothing changes.
            For n As Integer = NudInicioInverter.Value - 1 To NudFimInverter.Value - 1
                For nn = 0 To 24
                    If GruppoCondB(n).NumeriAssenti(nn) = 1 Then
                        GruppoCondB(n).NumeriPresenti(nn) = 1
                        GruppoCondB(n).NumeriAssenti(nn) = 0
                    End If
                Next
            Next
        End If
        ' Redraws from the mutated GruppoCondB. Without this call the other form keeps showing the
        ' previous flags.
        My.Forms.Lotofacil.AssegnaFiltroB()
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: every NumeriPresenti flag moves to NumeriAssenti, and existing
    ''' NumeriAssenti flags are kept.
    ''' </summary>
    Private Sub ButtonTrocaEmVioletas_Click(sender As Object, e As EventArgs) Handles ButtonTrocaEmVioletas.Click

        If RbInverterTodos.Checked = True Then
            For n = 0 To GruppoCondB.Length - 1
                For nn = 0 To 24
                    If GruppoCondB(n).NumeriPresenti(nn) = 1 Then
                        GruppoCondB(n).NumeriAssenti(nn) = 1
                        GruppoCondB(n).NumeriPresenti(nn) = 0
                    End If
                Next
            Next
        Else
            For n As Integer = NudInicioInverter.Value - 1 To NudFimInverter.Value - 1
                For nn = 0 To 24
                    If GruppoCondB(n).NumeriPresenti(nn) = 1 Then
                        GruppoCondB(n).NumeriAssenti(nn) = 1
                        GruppoCondB(n).NumeriPresenti(nn) = 0
                    End If
                Next
            Next
        End If
        My.Forms.Lotofacil.AssegnaFiltroB()
    End Sub

    Sub AssegnaNudCompletarGrupos()
        NudInicioCompletar.Minimum = 1
        NudInicioCompletar.Maximum = GruppoCondB.Length
        NudInicioCompletar.Value = 1

        NudFimCompletar.Minimum = 1
        NudFimCompletar.Maximum = GruppoCondB.Length
        NudFimCompletar.Value = GruppoCondB.Length

    End Sub

    ''' <summary>
    ''' For each group in range, NumeriAssenti is rebuilt from NumeriPresenti in blocks of five
    ''' consecutive positions. A block with at least one NumeriPresenti flag gets all its other
    ''' positions flagged in NumeriAssenti. A block with none stays clear.
    ''' </summary>
    Private Sub ButtonLinhasVioletas_Click(sender As Object, e As EventArgs) Handles ButtonLinhasVioletas.Click
        If IsNothing(GruppoCondB) = True Then
            Exit Sub
        End If
        Dim Inizio As Integer
        Dim Fine As Integer
        ' Range selection shared by six handlers. RbTodos covers every group, and RbDeA uses the
        ' completar pair. With neither checked, the user is told to choose one and nothing
        ' changes.
        If RbTodos.Checked = True Then
            Inizio = 1
            Fine = GruppoCondB.Length
        ElseIf RbDeA.Checked = True Then
            Inizio = NudInicioCompletar.Value
            Fine = NudFimCompletar.Value
        Else
            MsgBox("selecionar uma opção!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Clearing NumeriAssenti first means the result depends only on NumeriPresenti, not on
        ' earlier NumeriAssenti flags.
        For n = Inizio - 1 To Fine - 1
            For nn = 0 To GruppoCondB(n).NumeriAssenti.Length - 1
                GruppoCondB(n).NumeriAssenti(nn) = 0
            Next
            ' Example: NumeriPresenti set at positions 2 and 7 touches blocks 0-4 and 5-9.
            ' NumeriAssenti then becomes 0, 1, 3, 4, 5, 6, 8 and 9, while blocks 10-24 stay clear.
            For nn = 0 To GruppoCondB(n).NumeriPresenti.Length - 1 Step 5
                Dim SomaFiltro As Boolean = False
                For nnn = nn To nn + 4
                    If GruppoCondB(n).NumeriPresenti(nnn) = 1 Then
                        SomaFiltro = True
                        Exit For
                    End If
                Next
                If SomaFiltro = True Then
                    For nnn = nn To nn + 4
                        If GruppoCondB(n).NumeriPresenti(nnn) = 0 Then
                            GruppoCondB(n).NumeriAssenti(nnn) = 1
                        End If
                    Next
                End If
            Next
        Next
        My.Forms.Lotofacil.AssegnaFiltroB()
    End Sub

    ''' <summary>
    ''' Flags NumeriAssenti at every position not set in NumeriPresenti. It only sets flags and
    ''' never clears any, so earlier NumeriAssenti flags survive, including any at positions that
    ''' NumeriPresenti also holds.
    ''' </summary>
    Private Sub ButtonQuadrantesVioletas_Click(sender As Object, e As EventArgs) Handles ButtonQuadrantesVioletas.Click
        If IsNothing(GruppoCondB) = True Then
            Exit Sub
        End If

        Dim Inizio As Integer
        Dim Fine As Integer
        If RbTodos.Checked = True Then
            Inizio = 1
            Fine = GruppoCondB.Length
        ElseIf RbDeA.Checked = True Then
            Inizio = NudInicioCompletar.Value
            Fine = NudFimCompletar.Value
        Else
            MsgBox("selecionar uma opção!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        For n = Inizio - 1 To Fine - 1
            For nn = 0 To GruppoCondB(n).NumeriPresenti.Length - 1
                If GruppoCondB(n).NumeriPresenti(nn) = 0 Then
                    GruppoCondB(n).NumeriAssenti(nn) = 1
                End If
            Next
        Next
        My.Forms.Lotofacil.AssegnaFiltroB()

    End Sub

    ''' <summary>
    ''' Clears only NumeriAssenti in the chosen range; NumeriPresenti is left as it is.
    ''' </summary>
    Private Sub ButtonLimparVioletas_Click(sender As Object, e As EventArgs) Handles ButtonLimparVioletas.Click
        If IsNothing(GruppoCondB) = True Then
            Exit Sub
        End If
        Dim Inizio As Integer
        Dim Fine As Integer
        If RbTodos.Checked = True Then
            Inizio = 1
            Fine = GruppoCondB.Length
        ElseIf RbDeA.Checked = True Then
            Inizio = NudInicioCompletar.Value
            Fine = NudFimCompletar.Value
        Else
            MsgBox("selecionar uma opção!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        For n = Inizio - 1 To Fine - 1
            For nn = 0 To GruppoCondB(n).NumeriAssenti.Length - 1
                GruppoCondB(n).NumeriAssenti(nn) = 0
            Next
        Next
        My.Forms.Lotofacil.AssegnaFiltroB()
    End Sub

    ''' <summary>
    ''' Mirror of the block rule above with the roles swapped. NumeriPresenti is cleared, then
    ''' rebuilt from the five-position blocks that contain a NumeriAssenti flag.
    ''' </summary>
    Private Sub ButtonLinhasVermelhas_Click(sender As Object, e As EventArgs) Handles ButtonLinhasVermelhas.Click
        If IsNothing(GruppoCondB) = True Then
            Exit Sub
        End If
        Dim Inizio As Integer
        Dim Fine As Integer
        If RbTodos.Checked = True Then
            Inizio = 1
            Fine = GruppoCondB.Length
        ElseIf RbDeA.Checked = True Then
            Inizio = NudInicioCompletar.Value
            Fine = NudFimCompletar.Value
        Else
            MsgBox("selecionar uma opção!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        For n = Inizio - 1 To Fine - 1
            For nn = 0 To GruppoCondB(n).NumeriPresenti.Length - 1
                GruppoCondB(n).NumeriPresenti(nn) = 0
            Next
            For nn = 0 To GruppoCondB(n).NumeriAssenti.Length - 1 Step 5
                Dim SomaFiltro As Boolean = False
                For nnn = nn To nn + 4
                    If GruppoCondB(n).NumeriAssenti(nnn) = 1 Then
                        SomaFiltro = True
                        Exit For
                    End If
                Next
                If SomaFiltro = True Then
                    For nnn = nn To nn + 4
                        If GruppoCondB(n).NumeriAssenti(nnn) = 0 Then
                            GruppoCondB(n).NumeriPresenti(nnn) = 1
                        End If
                    Next
                End If
            Next
        Next
        My.Forms.Lotofacil.AssegnaFiltroB()

    End Sub

    ''' <summary>
    ''' Flags NumeriPresenti at every position not set in NumeriAssenti, keeping any NumeriPresenti
    ''' flags already there.
    ''' </summary>
    Private Sub ButtonQuadrantesVermelhas_Click(sender As Object, e As EventArgs) Handles ButtonQuadrantesVermelhas.Click
        If IsNothing(GruppoCondB) = True Then
            Exit Sub
        End If
        Dim Inizio As Integer
        Dim Fine As Integer
        If RbTodos.Checked = True Then
            Inizio = 1
            Fine = GruppoCondB.Length
        ElseIf RbDeA.Checked = True Then
            Inizio = NudInicioCompletar.Value
            Fine = NudFimCompletar.Value
        Else
            MsgBox("selecionar uma opção!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        For n = Inizio - 1 To Fine - 1
            For nn = 0 To GruppoCondB(n).NumeriAssenti.Length - 1
                If GruppoCondB(n).NumeriAssenti(nn) = 0 Then
                    GruppoCondB(n).NumeriPresenti(nn) = 1
                End If
            Next
        Next
        My.Forms.Lotofacil.AssegnaFiltroB()
    End Sub

    ''' <summary>
    ''' Clears only NumeriPresenti in the chosen range; NumeriAssenti is left as it is.
    ''' </summary>
    Private Sub ButtonLimparVermelhas_Click(sender As Object, e As EventArgs) Handles ButtonLimparVermelhas.Click
        If IsNothing(GruppoCondB) = True Then
            Exit Sub
        End If
        Dim Inizio As Integer
        Dim Fine As Integer
        If RbTodos.Checked = True Then
            Inizio = 1
            Fine = GruppoCondB.Length
        ElseIf RbDeA.Checked = True Then
            Inizio = NudInicioCompletar.Value
            Fine = NudFimCompletar.Value
        Else
            MsgBox("selecionar uma opção!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        For n = Inizio - 1 To Fine - 1
            For nn = 0 To GruppoCondB(n).NumeriPresenti.Length - 1
                GruppoCondB(n).NumeriPresenti(nn) = 0
            Next
        Next
        My.Forms.Lotofacil.AssegnaFiltroB()

    End Sub

    ''' <summary>
    ''' Same 1-based default-to-everything setup, for the pair that ButtonAlterar reads.
    ''' </summary>
    Sub AssegnaNudAlterarDezenas()
        NudInicioAlterar.Minimum = 1
        NudInicioAlterar.Maximum = GruppoCondB.Length
        NudInicioAlterar.Value = 1

        NudFimAlterar.Minimum = 1
        NudFimAlterar.Maximum = GruppoCondB.Length
        NudFimAlterar.Value = GruppoCondB.Length
    End Sub

    ''' <summary>
    ''' Keeps flags only where ArrayDezLF is nonzero. Wherever ArrayDezLF(nn) is 0, both
    ''' NumeriPresenti and NumeriAssenti are cleared at that position. Example: a zero at position 3
    ''' removes the number the exports write as 4 from both arrays of every processed group.
    ''' </summary>
    Private Sub ButtonAlterar_Click(sender As Object, e As EventArgs) Handles ButtonAlterar.Click
        If RbAlterarTodos.Checked = False Then
            Dim msg = "Alterar os grupos de " & NudInicioAlterar.Value & " a " & NudFimAlterar.Value & "?"
        End If

        If RbAlterarTodos.Checked = True Then

            For n = 0 To GruppoCondB.Length - 1
                For nn = 0 To 24

                    If ArrayDezLF(nn) = 0 Then
                        GruppoCondB(n).NumeriPresenti(nn) = 0
                        GruppoCondB(n).NumeriAssenti(nn) = 0
                    End If
                Next
            Next
        Else
            ' Uses the alterar pair of selectors, which is independent of the completar and
            ' inverter pairs.
            For n As Integer = NudInicioAlterar.Value - 1 To NudFimAlterar.Value - 1
                For nn = 0 To 24
                    If ArrayDezLF(nn) = 0 Then
                        GruppoCondB(n).NumeriPresenti(nn) = 0
                        GruppoCondB(n).NumeriAssenti(nn) = 0
                    End If
                Next
            Next
        End If
        My.Forms.Lotofacil.AssegnaFiltroB()
    End Sub

    Private Sub ButtonExportarCombinadas_Click(sender As Object, e As EventArgs) Handles ButtonExportarCombinadas.Click
        ExportarCombinadas2()
    End Sub

    ''' <summary>
    ''' Writes one line per group listing the 1-based numbers flagged in NumeriPresenti. Each number
    ''' is padded to two digits and followed by a space. Example: flags at positions 0 and 9 write
    ''' "01 10 ".
    ''' </summary>
    Sub ExportarCombinadas2()
        If PathExportarCombinadas = "" Then PathExportarCombinadas = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialogExportar.InitialDirectory = PathExportarCombinadas
        If SaveFileDialogExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The chosen folder is remembered before writing, so it is reused even if the write
            ' then fails.
            Dim fi As New System.IO.FileInfo(SaveFileDialogExportar.FileName)
            PathExportarCombinadas = fi.DirectoryName
            Dim sw As System.IO.StreamWriter = Nothing
            Try
                ' File.CreateText replaces any existing file of that name. Cancelling the dialog
                ' skips all of this and writes nothing.
                sw = System.IO.File.CreateText(SaveFileDialogExportar.FileName)
                Dim Stringona As String
                Dim quanti As Byte
                For n = 0 To GruppoCondB.Length - 1
                    Stringona = ""
                    For nn = 0 To GruppoCondB(n).NumeriPresenti.Length - 1
                        If GruppoCondB(n).NumeriPresenti(nn) = 1 Then
                            ' nn + 1 converts the zero-based position into the number that gets
                            ' written. A Byte is enough because positions are small array indices.
                            quanti = nn + 1
                            Stringona = Stringona & Format(quanti, "0#") & " "
                        End If
                    Next
                    ' A group with no flags still writes an empty line, so line k of the file
                    ' corresponds to group k.
                    sw.WriteLine(Stringona)
                Next
            Catch ex As Exception
                MsgBox(ex.StackTrace, MsgBoxStyle.Critical)
            Finally
                ' Closes the writer whether or not an exception occurred, so the file handle is
                ' released after an error.
                If sw IsNot Nothing Then sw.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes a semicolon-separated table with four rows per group. The rows are a "Grupo" header,
    ''' then "Vermelhas" from NumeriPresenti, "Violetas" from NumeriAssenti, and "Quantidade" from
    ''' Quantita.
    ''' </summary>
    Sub ExportarCombinadas1()
        If PathExportarCombinadas = "" Then PathExportarCombinadas = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialogExportar.InitialDirectory = PathExportarCombinadas
        If SaveFileDialogExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fi As New System.IO.FileInfo(SaveFileDialogExportar.FileName)
            PathExportarCombinadas = fi.DirectoryName
            Dim sw As System.IO.StreamWriter = Nothing
            Try
                sw = System.IO.File.CreateText(SaveFileDialogExportar.FileName)
                Dim Stringona, StringonaTemp As String
                Dim Quanti As Byte
                For n = 0 To GruppoCondB.Length - 1
                    ' The header row is "Grupo " plus the 1-based group number, followed by 26
                    ' semicolons.
                    Stringona = "Grupo " & n + 1 & StrDup(26, ";")
                    sw.WriteLine(Stringona)
                    Stringona = "Vermelhas;"
                    StringonaTemp = ""
                    Quanti = 0
                    For nn = 0 To GruppoCondB(n).NumeriPresenti.Length - 1
                        If GruppoCondB(n).NumeriPresenti(nn) = 1 Then
                            StringonaTemp = StringonaTemp & nn + 1 & ";"
                            Quanti = Quanti + 1
                        End If
                    Next
                    ' Mid drops the trailing separator, then 26 - Quanti semicolons pad the row.
                    ' Example: NumeriPresenti at positions 0 and 4 gives "Vermelhas;1;5" followed
                    ' by 24 semicolons.
                    StringonaTemp = Mid(StringonaTemp, 1, StringonaTemp.Length - 1)
                    Stringona = Stringona & StringonaTemp & StrDup(26 - Quanti, ";")
                    sw.WriteLine(Stringona)

                    Stringona = "Violetas;"
                    StringonaTemp = ""
                    Quanti = 0
                    For nn = 0 To GruppoCondB(n).NumeriAssenti.Length - 1
                        If GruppoCondB(n).NumeriAssenti(nn) = 1 Then
                            StringonaTemp = StringonaTemp & nn + 1 & ";"
                            Quanti = Quanti + 1
                        End If
                    Next
                    StringonaTemp = Mid(StringonaTemp, 1, StringonaTemp.Length - 1)
                    Stringona = Stringona & StringonaTemp & StrDup(26 - Quanti, ";")
                    sw.WriteLine(Stringona)

                    Stringona = "Quantidade;"
                    StringonaTemp = ""
                    Quanti = 0
                    For nn = 0 To GruppoCondB(n).Quantita.Length - 1
                        If GruppoCondB(n).Quantita(nn) = 1 Then
                            ' Quantita indices are written as they are, without the + 1 applied to
                            ' positions. A flag at index 15 writes 15.
                            StringonaTemp = StringonaTemp & nn & ";"
                            Quanti = Quanti + 1
                        End If
                    Next
                    StringonaTemp = Mid(StringonaTemp, 1, StringonaTemp.Length - 1)
                    Stringona = Stringona & StringonaTemp & StrDup(26 - Quanti, ";")
                    sw.WriteLine(Stringona)

                Next
            Catch ex As Exception
                MsgBox(ex.StackTrace, MsgBoxStyle.Critical)
            Finally
                If sw IsNot Nothing Then sw.Close()
            End Try
        End If
    End Sub

    Private Sub ButtonExportarChaves_Click(sender As Object, e As EventArgs) Handles ButtonExportarChaves.Click
        ExportaChaves2()
    End Sub
    ''' <summary>
    ''' Same plain-list format as ExportarCombinadas2, but read from GruppoCondLF(n).NumeriCond, one
    ''' line per group.
    ''' </summary>
    Sub ExportaChaves2()
        If PathExportarCombinadas = "" Then PathExportarCombinadas = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialogExportar.InitialDirectory = PathExportarCombinadas
        If SaveFileDialogExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fi As New System.IO.FileInfo(SaveFileDialogExportar.FileName)
            PathExportarCombinadas = fi.DirectoryName
            Dim sw As System.IO.StreamWriter = Nothing
            Try
                sw = System.IO.File.CreateText(SaveFileDialogExportar.FileName)
                Dim Stringona As String
                Dim quanti As Byte
                For n = 0 To GruppoCondLF.Length - 1
                    Stringona = ""
                    For nn = 0 To GruppoCondLF(n).NumeriCond.Length - 1
                        If GruppoCondLF(n).NumeriCond(nn) = 1 Then
                            quanti = nn + 1
                            Stringona = Stringona & Format(quanti, "0#") & " "
                        End If
                    Next
                    sw.WriteLine(Stringona)
                Next
            Catch ex As Exception
                MsgBox(ex.StackTrace, MsgBoxStyle.Critical)
            Finally
                If sw IsNot Nothing Then sw.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Table layout like ExportarCombinadas1, over GruppoCondLF, with three rows per group. The
    ''' header is FiltroPers followed by the 1-based group number and 26 semicolons. A "dezenas" row
    ''' comes from NumeriCond, and a "Quantidade" row comes from QuantitaCond indices written
    ''' without + 1.
    ''' </summary>
    Sub ExportaChaves1()
        If PathExportarCombinadas = "" Then PathExportarCombinadas = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialogExportar.InitialDirectory = PathExportarCombinadas
        If SaveFileDialogExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fi As New System.IO.FileInfo(SaveFileDialogExportar.FileName)
            PathExportarCombinadas = fi.DirectoryName
            Dim sw As System.IO.StreamWriter = Nothing
            Try
                sw = System.IO.File.CreateText(SaveFileDialogExportar.FileName)
                Dim Stringona, StringonaTemp As String
                Dim Quanti As Byte
                For n = 0 To GruppoCondLF.Length - 1
                    Stringona = GruppoCondLF(n).FiltroPers & n + 1 & StrDup(26, ";")
                    sw.WriteLine(Stringona)
                    Stringona = "dezenas;"
                    StringonaTemp = ""
                    Quanti = 0
                    For nn = 0 To GruppoCondLF(n).NumeriCond.Length - 1
                        If GruppoCondLF(n).NumeriCond(nn) = 1 Then
                            StringonaTemp = StringonaTemp & nn + 1 & ";"
                            Quanti = Quanti + 1
                        End If
                    Next
                    StringonaTemp = Mid(StringonaTemp, 1, StringonaTemp.Length - 1)
                    Stringona = Stringona & StringonaTemp & StrDup(26 - Quanti, ";")
                    sw.WriteLine(Stringona)

                    Stringona = "Quantidade;"
                    StringonaTemp = ""
                    Quanti = 0
                    For nn = 0 To GruppoCondLF(n).QuantitaCond.Length - 1
                        If GruppoCondLF(n).QuantitaCond(nn) = 1 Then
                            StringonaTemp = StringonaTemp & nn & ";"
                            Quanti = Quanti + 1
                        End If
                    Next
                    StringonaTemp = Mid(StringonaTemp, 1, StringonaTemp.Length - 1)
                    Stringona = Stringona & StringonaTemp & StrDup(26 - Quanti, ";")
                    sw.WriteLine(Stringona)

                Next
            Catch exx As Exception
                MsgBox(exx.StackTrace, MsgBoxStyle.Critical)
            Finally
                If sw IsNot Nothing Then sw.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each checkbox handler writes its state straight into the shared flag, so other code sees the
    ''' change immediately.
    ''' </summary>
    Private Sub CB_Combinadas_GerarSeparados_CheckedChanged(sender As CheckBox, e As EventArgs) Handles CB_Combinadas_GerarSeparados.CheckedChanged
        Combinadas_GerarSeparado = sender.Checked
    End Sub

    Private Sub CB_Combinadas_GerarInvertido_CheckedChanged(sender As CheckBox, e As EventArgs) Handles CB_Combinadas_GerarInvertido.CheckedChanged
        Combinadas_GerarInvertido = sender.Checked
    End Sub

    ''' <summary>
    ''' Master switch: PanelCb is enabled only while it is checked. Unchecking it unchecks the three
    ''' dependent boxes, and their own CheckedChanged handlers then set the matching shared flags to
    ''' False.
    ''' </summary>
    Private Sub Cb_Combinadas_ProcessarMeusFiltros_CheckedChanged(sender As CheckBox, e As EventArgs) Handles Cb_Combinadas_ProcessarMeusFiltros.CheckedChanged
        Combinadas_ProcessaFiltrosBratevia = sender.Checked
        PanelCb.Enabled = sender.Checked
        If sender.Checked = False Then
            CB_Combinadas_GerarSeparados.Checked = False
            CB_Combinadas_GerarInvertido.Checked = False
            Cb_NaoSalvarNaMenoria.Checked = False
        End If
    End Sub

    Sub AssegnaCb()
        CB_Combinadas_GerarSeparados.Checked = Combinadas_GerarSeparado
        CB_Combinadas_GerarInvertido.Checked = Combinadas_GerarInvertido
        Cb_Combinadas_ProcessarMeusFiltros.Checked = Combinadas_ProcessaFiltrosBratevia
        Cb_NaoSalvarNaMenoria.Checked = Combinadas_NaoSalvarNaMemoria
    End Sub

    Private Sub Cb_NaoSalvarNaMenoria_CheckedChanged(sender As CheckBox, e As EventArgs) Handles Cb_NaoSalvarNaMenoria.CheckedChanged
        Combinadas_NaoSalvarNaMemoria = sender.Checked
    End Sub
End Class
