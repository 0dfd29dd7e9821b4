''' <summary>
''' For the draw picked in NUDsorteios (1-based, read as Sorteios(Value - 1)), this form shows the
''' draw's numbers, finds runs of adjacent entries in Colonna that rise by exactly one, and shows
''' each run as a labelled group. Every label is created in code at Load and found again by name
''' ("Ldez", "Lseqs", "Lseq" plus an index), so the three drawing routines must run before
''' AssegnaValoriSequencias. That routine then rebuilds the whole display each time the draw
''' changes, marking the column whose index equals the number of runs found.
''' </summary>
Public Class ExemploSequencias

    Private Sub ExemploSequencias_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' LabelTeste is used only to measure text: AssegnaValoriSequencias puts each run's text in
        ' it and reads back its Width. It uses the same monospace font as the run labels, so the
        ' measured width fits those labels.
        LabelTeste.Font = New Font(FontFamily.GenericMonospace.Name, 9)
        ' ----------------------------------------------- Disegna insieme delle labels consecutivi sequenze.
        DisegnaConsecutivosSequencias()
        ' ----------------------------------------------- Disegna insieme delle labels delle dezenas.
        DisegnaDezenas()
        ' ----------------------------------------------- Disegna insieme delle labels delle sequenze.
        DisegnaSequencias()
        ' ----------------------------------------------- Inserisce minimum e massimo concorso.
        AssegnaNudSorteios()
        ' ----------------------------------------------- Assegna valori delle sequenze del concorso selezionato.
        AssegnaValoriSequencias()
    End Sub

    Sub DisegnaSequencias()

        ' --------------------------------------------------------- Dimensione Ld.
        Dim LdX As Integer = 1
        Dim LdY As Integer = 1
        ' --------------------------------------------------------- Dimensione In una casella.
        Dim Fd As Integer = 25
        Dim Hd As Integer = 25
        ' ----------------------------------------------- N° of the container temporary of the labels.
        For v As Byte = 0 To 7
            ' Eight run labels are placed at the same spot and hidden later;
            ' AssegnaValoriSequencias moves and shows one for each run, so it can place at most
            ' eight.
            Dim Lseq As New Label
            Lseq.Name = "Lseqs" & v
            Lseq.Font = New Font(FontFamily.GenericMonospace.Name, 9)
            Lseq.TextAlign = ContentAlignment.MiddleCenter
            Lseq.AutoSize = False
            Lseq.BorderStyle = BorderStyle.FixedSingle
            Lseq.Size = New Size(Fd, Hd)
            Lseq.Location = New Point(LdX, LdY)
            Lseq.BackColor = Color.PaleGreen
            PanelSequencias.Controls.Add(Lseq)
        Next v

    End Sub

    Sub DisegnaDezenas()

        ' ----------------------------------------------- Form dimensione temporaneo Ld.
        Dim LdX As Integer = 1
        Dim LdY As Integer = 1
        ' ----------------------------------------------- Form dimensione temporaneo di un casella Ld.
        Dim Fd As Integer = 30
        Dim Hd As Integer = 30
        ' distanza fra i pannif Ld.
        Dim Iad As Integer = 2

        ' Fifteen number cells go left to right in one row, 32 pixels apart (30 wide plus a
        ' 2-pixel gap): x = 1, 33, 65, and so on.
        For v As Byte = 0 To 14
            Dim Lddn As New Label
            Lddn.Name = "Ldez" & v
            Lddn.TextAlign = ContentAlignment.MiddleCenter
            Lddn.AutoSize = False
            Lddn.BorderStyle = BorderStyle.FixedSingle
            Lddn.Size = New Size(Fd, Hd)
            Lddn.Location = New Point(LdX, LdY)
            Lddn.BackColor = Color.MintCream
            PanelDezenas.Controls.Add(Lddn)
            LdX = LdX + (Fd + Iad)
        Next v

    End Sub

    Sub DisegnaConsecutivosSequencias()

        ' --------------------------------------------------------- Dimensione Ld.
        Dim Fd As Integer = 40
        Dim Hd As Integer = 25
        Dim IfL As Integer = 2
        ' --------------------------------------------------------- Posizione Ld.
        Dim LdX As Integer = 1
        Dim LdY As Integer = 1
        ' ----------------------------------------------- N° of the container temporary of the labels.
        For v As Byte = 0 To Sequencias.Sequencias.Length - 1
            Dim Lseq As New Label
            Lseq.Name = "LseqT" & v
            Lseq.Text = v
            Lseq.AutoSize = False
            Lseq.TextAlign = ContentAlignment.MiddleCenter
            Lseq.Size = New Size(CInt(Fd * FW), CInt(Hd * FH))
            Lseq.Location = New Point(CInt(LdX * FW), CInt(LdY * FH))
            Lseq.BorderStyle = BorderStyle.None
            PanelConsecSequencias.Controls.Add(Lseq)
            Dim Lsequencia As New Label
            Lsequencia.Name = "Lseq" & v
            Lsequencia.AccessibleName = v
            Lsequencia.AutoSize = False
            Lsequencia.TextAlign = ContentAlignment.MiddleCenter
            Lsequencia.Size = New Size(CInt(Fd * FW), CInt(Hd * FH))
            Lsequencia.Location = New Point(CInt(LdX * FW), CInt((LdY + Hd) * FH))
            Lsequencia.BorderStyle = BorderStyle.FixedSingle
            Lsequencia.Cursor = Cursors.Hand
            PanelConsecSequencias.Controls.Add(Lsequencia)
            LdX = LdX + (Fd + IfL)

        Next v

    End Sub

    Sub AssegnaNudSorteios()

        ' Maximum is set before Value so the new Value is in range. If Value changes here,
        ' ValueChanged fires and the display is refreshed during Load.
        NUDsorteios.Minimum = 1
        NUDsorteios.Maximum = Sorteios.Length
        NUDsorteios.Value = Sorteios.Length

    End Sub
    Sub AssegnaValoriSequencias()

        If IsNothing(Sorteios) Then Exit Sub

        For i As Byte = 0 To Sequencias.Sequencias.Length - 1
            Dim Lblseq As New Label
            Lblseq = PanelConsecSequencias.Controls("Lseq" & i)
            ' Leaves early if the marker cells have not been created yet, which happens if the
            ' form refreshes before DisegnaConsecutivosSequencias has run.
            If IsNothing(Lblseq) Then Exit Sub
            Lblseq.Text = ""
            Lblseq.ForeColor = Color.Black
            Lblseq.BackColor = Color.Bisque
        Next i

        For i As Byte = 0 To 7
            Dim Lblseqs As New Label
            Lblseqs = PanelSequencias.Controls("Lseqs" & i)
            Lblseqs.Visible = False
        Next i

        ' The selected draw number is shown as typed. Every later index uses Value - 1 because the
        ' control counts from 1 and Sorteios counts from 0.
        LabelConcurso.Text = NUDsorteios.Value & vbCrLf & vbCrLf

        For i As Byte = 0 To Sorteios(NUDsorteios.Value - 1).Colonna.Length - 1
            Dim Lblcolonna As New Label
            Lblcolonna = PanelDezenas.Controls("Ldez" & i)
            Lblcolonna.Text = Format(Sorteios(NUDsorteios.Value - 1).Colonna(i), "")
        Next i

        Dim Contatoreindice As Byte = 0
        Dim ContatoreSequenciereale As Byte = 0
        Dim StringaSequenza As String = ""
        Dim Ascisse As Integer = 1
        Dim Altezzalbero As Integer = 25
        Dim SpazioTraLabel As Integer = 5

        ' Contatoreindice counts the adjacent pairs in the current run. The first pair writes both
        ' numbers and later pairs add only the new one, each padded to two digits. Example, 03 04
        ' 05 09: s=0 gives "03, 04, ", s=1 adds "05, ", and s=2 breaks the run, giving the trimmed
        ' text "03, 04, 05".
        For s As Byte = 0 To Sorteios(NUDsorteios.Value - 1).Colonna.Length - 2
            If Sorteios(NUDsorteios.Value - 1).Colonna(s) + 1 = Sorteios(NUDsorteios.Value - 1).Colonna(s + 1) Then
                If Contatoreindice = 0 Then
                    StringaSequenza = StringaSequenza & Format(Sorteios(NUDsorteios.Value - 1).Colonna(s), "0#") & ", " & Format(Sorteios(NUDsorteios.Value - 1).Colonna(s + 1), "0#") & ", "
                Else
                    StringaSequenza = StringaSequenza & Format(Sorteios(NUDsorteios.Value - 1).Colonna(s + 1), "0#") & ", "
                End If
                Contatoreindice += 1
            ElseIf Contatoreindice > 0 Then
                ' This removes the trailing ", ". The label is sized to the measured text plus 20,
                ' and Ascisse moves right by that width plus a 5-pixel gap.
                StringaSequenza = Mid(StringaSequenza, 1, StringaSequenza.Length - 2)
                LabelTeste.Text = StringaSequenza
                Dim Larghezzanuova As Integer = LabelTeste.Width + 20
                Dim Lblseq As New Label
                Lblseq = PanelSequencias.Controls("Lseqs" & ContatoreSequenciereale)
                Lblseq.Location = New Point(Ascisse, 1)
                Lblseq.Size = New Size(Larghezzanuova, Altezzalbero)
                Lblseq.Text = StringaSequenza
                Lblseq.Visible = True
                Ascisse = Ascisse + (Larghezzanuova + SpazioTraLabel)
                ContatoreSequenciereale += 1
                Contatoreindice = 0
                StringaSequenza = ""
            End If
        Next s

        ' A run that reaches the last number never meets a break inside the loop, so it is closed
        ' here. Ascisse is not advanced because no label follows.
        If Contatoreindice > 0 Then
            StringaSequenza = Mid(StringaSequenza, 1, StringaSequenza.Length - 2)
            LabelTeste.Text = StringaSequenza
            Dim Larghezzanuova As Integer = LabelTeste.Width + 20
            Dim Lblseq As New Label
            Lblseq = PanelSequencias.Controls("Lseqs" & ContatoreSequenciereale)
            Lblseq.Location = New Point(Ascisse, 1)
            Lblseq.Size = New Size(Larghezzanuova, Altezzalbero)
            Lblseq.Text = StringaSequenza
            Lblseq.Visible = True
            ContatoreSequenciereale += 1
        End If

        LabelTotal.Text = ContatoreSequenciereale

        Dim Lblsequenza As New Label
        ' The marker column is the one whose index equals the run count; a draw with no runs marks
        ' column 0.
        Lblsequenza = PanelConsecSequencias.Controls("Lseq" & ContatoreSequenciereale)
        Lblsequenza.Text = "X"
        Lblsequenza.BackColor = Color.Tomato

    End Sub

    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged

        ' Any exception during a refresh is discarded, so the labels keep whatever state they
        ' reached before the failure.
        Try
            AssegnaValoriSequencias()
        Catch error1 As Exception

        End Try

    End Sub

End Class
