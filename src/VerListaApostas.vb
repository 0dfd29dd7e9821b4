''' <summary>
''' Lists every entry of ListaColonne as a numbered line and lets the user pick one to show in the
''' VerApostaVolante window, passing it the selected line's text and this window's bounds. The
''' CbFontes choice sets the list's font size, and closing this window also disposes
''' VerApostaVolante.
''' </summary>
Public Class VerListaApostas
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    Private Sub VerListaApostas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        VerApostaVolante.Dispose()
        Me.Dispose()
    End Sub

    Private Sub VerListaApostas_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListBoxApostas.Items.Clear()
        ' Changing the index raises CbFontes_SelectedIndexChanged, so the list starts with that
        ' item's font size.
        CbFontes.SelectedIndex = 2
        Dim appoggiox As String = Format(ListaColonne.Count, "")
        Dim MK = "".PadLeft(appoggiox.Length, "0"c)
        Dim appoggio As String
        Dim accumulo As String
        ' Line numbers are zero-padded to the digit count of the total, and each value takes two
        ' digits joined by "  -  ". With 120 entries and values 3 and 15, the first line reads
        ' "001  ------  03  -  15".
        For k As Integer = 0 To ListaColonne.Count - 1
            appoggio = Format(k + 1, "")
            appoggio = appoggio.PadLeft(appoggiox.Length, "0"c)
            accumulo = ""
            For ij As Byte = 0 To ListaColonne(k).Colonna.Length - 1
                accumulo += Format(ListaColonne(k).Colonna(ij), "0#")
                If ij <> ListaColonne(k).Colonna.Length - 1 Then accumulo += "  -  "
            Next
            ListBoxApostas.Items.Add(appoggio + "  ------  " + accumulo)
        Next
    End Sub

    Private Sub CbFontes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbFontes.SelectedIndexChanged
        Dim currentFontFamily As FontFamily = ListBoxApostas.Font.FontFamily
        ' Each CbFontes item must convert to a Single, since CSng turns it into the point size.
        ListBoxApostas.Font = New Font(currentFontFamily, CSng(CbFontes.SelectedItem))
    End Sub

    Private Sub ListBoxApostas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxApostas.SelectedIndexChanged
        ' The handler receives the whole displayed line, including the number prefix.
        VerApostaVolante.Colonna = CStr(ListBoxApostas.SelectedItem)
        VerApostaVolante.Rect = New Rectangle(Me.Location.X, Me.Location.Y, Me.Size.Width, Me.Size.Height)
        VerApostaVolante.Show()
        VerApostaVolante.BringToFront()
        VerApostaVolante.PbQuadrantes.Refresh()
    End Sub

End Class
