Public Class ExemploDuplas
    Private Sub ExemploDuplas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' LabelTeste gets the same monospace font as the pair labels, so its width can be used to
        ' measure pair text before sizing those labels.
        LabelTeste.Font = New Font(FontFamily.GenericMonospace.Name, 9)

        ' The three panels must be filled before AssegnaValoriDuplas runs, because it finds labels
        ' by name in those panels. AssegnaNudSorteios sets the selector's value, which can raise
        ' ValueChanged, and that handler depends on the same labels.
        DisegnaConsecutivosDuplas()
        DisegnaDezenas()
        DisegnaDuplas()
        AssegnaNudSorteios()
        AssegnaValoriDuplas()

    End Sub

    ''' <summary>
    ''' Creates 15 pair labels, Lduplas20 to Lduplas214, all at the same spot. AssegnaValoriDuplas
    ''' later moves, sizes and shows the ones it needs.
    ''' </summary>
    Sub DisegnaDuplas()

        Dim PuntoX As Integer = 1
        Dim PuntoY As Integer = 1
        Dim lunghezza As Integer = 25
        Dim Altezza As Integer = 25

        For z As Byte = 0 To 14

            Dim labelDuplas2 As New Label

            labelDuplas2.Name = "Lduplas2" & z
            labelDuplas2.Font = New Font(FontFamily.GenericMonospace.Name, 9)
            labelDuplas2.TextAlign = ContentAlignment.MiddleCenter
            labelDuplas2.AutoSize = False
            labelDuplas2.BorderStyle = BorderStyle.FixedSingle
            labelDuplas2.Size = New Size(lunghezza, Altezza)
            labelDuplas2.Location = New Point(PuntoX, PuntoY)
            labelDuplas2.BackColor = Color.PaleGreen
            PanelDuplas.Controls.Add(labelDuplas2)

        Next

    End Sub

    ''' <summary>
    ''' Lays out 15 squares in a row, one per drawn number. Each square is 30 wide plus a 2 pixel
    ''' gap, so x goes 1, 33, 65, and so on.
    ''' </summary>
    Sub DisegnaDezenas()

        Dim PuntoX As Integer = 1
        Dim PuntoY As Integer = 1
        Dim lunghezza As Integer = 30
        Dim Altezza As Integer = 30
        Dim ComponentAdd As Integer = 2

        For z As Byte = 0 To 14

            Dim labelDez As New Label
            labelDez.Name = "Ldez" & z
            labelDez.TextAlign = ContentAlignment.MiddleCenter
            labelDez.AutoSize = False
            labelDez.BorderStyle = BorderStyle.FixedSingle
            labelDez.Size = New Size(lunghezza, Altezza)
            labelDez.Location = New Point(PuntoX, PuntoY)
            labelDez.BackColor = Color.MintCream
            PanelDezenas.Controls.Add(labelDez)
            PuntoX = PuntoX + (lunghezza + ComponentAdd)

        Next

    End Sub

    ''' <summary>
    ''' For each pair count from 4 to 14, builds a title label showing the count and, under it, a
    ''' bordered cell named Lduplas plus the count. The x step is 42 unscaled units; positions and
    ''' sizes are multiplied by FW and FH.
    ''' </summary>
    Sub DisegnaConsecutivosDuplas()

        Dim lun As Integer = 40
        Dim alt As Integer = 25
        Dim compPuntoX As Integer = 2
        Dim PuntoX As Integer = 1
        Dim PuntoY As Integer = 1

        For i As Byte = 4 To 14

            Dim labelTitoloDuplas As New Label

            labelTitoloDuplas.Name = "LduplaT" & i
            labelTitoloDuplas.Text = i
            labelTitoloDuplas.AutoSize = False
            labelTitoloDuplas.TextAlign = ContentAlignment.MiddleCenter
            labelTitoloDuplas.Size = New Size(lun * FW, alt * FH)
            labelTitoloDuplas.Location = New Point(PuntoX * FW, PuntoY * FH)
            labelTitoloDuplas.BorderStyle = BorderStyle.None
            PanelConsecDuplas.Controls.Add(labelTitoloDuplas)

            Dim labelDuplas As New Label

            labelDuplas.Name = "Lduplas" & i
            labelDuplas.AccessibleName = i
            labelDuplas.AutoSize = False
            labelDuplas.TextAlign = ContentAlignment.MiddleCenter
            labelDuplas.Size = New Size(lun * FW, alt * FH)
            ' The cell's y is the title's y plus the title's height of 25, so it sits directly
            ' below the title.
            labelDuplas.Location = New Point(PuntoX * FW, (PuntoY + alt) * FH)
            labelDuplas.BorderStyle = BorderStyle.FixedSingle
            labelDuplas.Cursor = Cursors.Hand
            PanelConsecDuplas.Controls.Add(labelDuplas)

            PuntoX = PuntoX + (lun + compPuntoX)

        Next

    End Sub

    ''' <summary>
    ''' The selector is 1-based, so draw n is read from Sorteios(n - 1). It starts on the last draw.
    ''' </summary>
    Sub AssegnaNudSorteios()
        NUDsorteios.Minimum = 1
        NUDsorteios.Maximum = Sorteios.Length
        NUDsorteios.Value = Sorteios.Length
    End Sub

    ''' <summary>
    ''' Refreshes the view for the selected draw. It clears the count cells, hides all pair labels,
    ''' writes the draw's numbers into the squares, then lists each adjacent consecutive pair and
    ''' marks the matching count cell.
    ''' </summary>
    Public Sub AssegnaValoriDuplas()
        If Not IsNothing(Sorteios) Then

            For i As Byte = 4 To 14

                Dim labelDuplas As New Label
                labelDuplas = PanelConsecDuplas.Controls("Lduplas" & i)

                ' Stops if a count cell is not found, so a call made before the cells are built
                ' does nothing.
                If IsNothing(labelDuplas) Then
                    Exit Sub
                Else

                    labelDuplas.Text = ""
                    labelDuplas.ForeColor = Color.Black
                    labelDuplas.BackColor = Color.Bisque

                End If
            Next

            For i As Byte = 0 To 14
                Dim labelDdupla As New Label
                labelDdupla = PanelDuplas.Controls("Lduplas2" & i)
                labelDdupla.Visible = False
            Next

            LabelConcurso.Text = NUDsorteios.Value

            For i As Byte = 0 To Sorteios(NUDsorteios.Value - 1).Colonna.Length - 1
                Dim labelDDezena As New Label
                labelDDezena = PanelDezenas.Controls("Ldez" & i)
                labelDDezena.Text = Format((Sorteios(NUDsorteios.Value - 1).Colonna(i)), "")
            Next

            Dim indDuplas As Byte = 0
            Dim testo As String = ""
            Dim PuntoX As Integer = 1
            Dim PuntoY As Integer = 25
            Dim compPuntoX As Integer = 5

            For i As Byte = 0 To Sorteios(NUDsorteios.Value - 1).Colonna.Length - 2

                ' Each neighbouring entry that is exactly one higher forms a pair, so runs
                ' overlap. For example, 3, 4, 5, 9 gives 03-04 and 04-05, and the count is 2.
                If Sorteios(NUDsorteios.Value - 1).Colonna(i) + 1 = Sorteios(NUDsorteios.Value - 1).Colonna(i + 1) Then

                    testo = Format(Sorteios(NUDsorteios.Value - 1).Colonna(i), "0#") & "-" & Format(Sorteios(NUDsorteios.Value - 1).Colonna(i + 1), "0#")
                    LabelTeste.Text = testo
                    ' The width comes from LabelTeste holding the same text, plus 5. Each next
                    ' pair label starts after this width plus a gap of 5.
                    Dim lunghezza As Integer = LabelTeste.Width + 5

                    Dim labelDdupla As New Label
                    labelDdupla = PanelDuplas.Controls("Lduplas2" & indDuplas)
                    labelDdupla.Location = New Point(PuntoX, 1)
                    labelDdupla.Size = New Size(lunghezza, PuntoY)
                    labelDdupla.Text = testo
                    labelDdupla.Visible = True
                    PuntoX = PuntoX + (lunghezza + compPuntoX)

                    indDuplas += 1

                End If

            Next

            LabelTotal.Text = indDuplas

            Dim labelDup As New Label
            ' Only counts 4 through 14 have a cell here.
            labelDup = PanelConsecDuplas.Controls("Lduplas" & indDuplas)
            labelDup.Text = "X"
            labelDup.BackColor = Color.Tomato

            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Any exception from the refresh is caught and dropped, so the display keeps whatever state it
    ''' had reached.
    ''' </summary>
    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        Try
            AssegnaValoriDuplas()
        Catch ex As Exception
        End Try
    End Sub

End Class
