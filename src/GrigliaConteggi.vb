''' <summary>
''' The count grid that MisuraPulosLC and MisuraDezenasLC draw: a gray header 0 to Colonne(0) - 1,
''' then one row per title, a gray title cell LarghezzaTitoli wide followed by Colonne(i) clickable
''' cells named NomeCella &amp; i &amp; j (AccessibleName i &amp; j).
''' </summary>
Friend Module GrigliaConteggi

    ''' <summary>
    ''' Each data row has its own length Colonne(i), while the header row takes its length from row
    ''' 0 only.
    ''' </summary>
    Friend Sub DisegnaGrigliaConteggi(Pan As Panel, LarghezzaTitoli As Integer, Titoli() As String, Colonne() As Integer,
                                      NomeCella As String, Click As EventHandler, Sopra As EventHandler, Esce As EventHandler)
        ' Clearing first makes a redraw replace the old grid instead of stacking labels on it.
        Pan.Controls.Clear()
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim EW As Integer = 2
        Dim X As Integer = LarghezzaTitoli + 5
        ' The first data row starts below the header: 1 + 20 + 2 = 23.
        Dim Y As Integer = 1 + H + EW
        For t As Integer = 0 To Colonne(0) - 1
            Dim Lc As New Label
            Lc.Text = t
            Lc.TextAlign = ContentAlignment.MiddleCenter
            Lc.Size = New Size(W * FW, H * FH)
            Lc.Location = New Point(X * FW, 1)
            Lc.AutoSize = False
            Lc.BorderStyle = BorderStyle.FixedSingle
            Lc.BackColor = Color.LightGray
            Pan.Controls.Add(Lc)
            ' Cells step W + EW = 42, so header t sits at LarghezzaTitoli + 5 + 42t, directly
            ' above cell j = t of each row.
            X = X + W + EW
        Next
        For i As Integer = 0 To Titoli.Length - 1
            Dim Lc As New Label
            Lc.Text = Titoli(i)
            Lc.TextAlign = ContentAlignment.MiddleLeft
            Lc.Padding = New Padding(10, 0, 0, 0)
            Lc.Size = New Size(LarghezzaTitoli * FW, H * FH)
            Lc.Location = New Point(0, Y * FH)
            Lc.AutoSize = False
            Lc.BorderStyle = BorderStyle.FixedSingle
            Lc.BackColor = Color.LightGray
            Pan.Controls.Add(Lc)
            ' X restarts on every row so the cells line up under the header.
            X = LarghezzaTitoli + 5
            For j As Integer = 0 To Colonne(i) - 1
                Dim Lq As New Label
                Lq.Name = NomeCella & i & j
                ' The Click, MouseEnter and MouseLeave handlers get the row and column from this
                ' value; for example, row 2 and column 7 give "27".
                Lq.AccessibleName = i & j
                Lq.TextAlign = ContentAlignment.MiddleCenter
                Lq.Size = New Size(W * FW, H * FH)
                Lq.Location = New Point(X * FW, Y * FH)
                Lq.AutoSize = False
                Lq.BorderStyle = BorderStyle.FixedSingle
                Lq.Cursor = Cursors.Hand
                AddHandler Lq.Click, Click
                AddHandler Lq.MouseEnter, Sopra
                AddHandler Lq.MouseLeave, Esce
                Pan.Controls.Add(Lq)
                X = X + W + EW
            Next
            ' The next row goes 22 lower.
            Y = Y + H + EW
        Next
    End Sub

End Module
