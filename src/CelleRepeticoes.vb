''' <summary>
''' The rows of clickable cells that the editors FiltroRep2G and FiltroRepMP share: one cell per
''' repetition count, named Prefisso &amp; count, under a header with the count.
''' </summary>
Friend Module CelleRepeticoes

    ''' <summary>
    ''' One clickable cell per repetition count 0 to Ultimo, named Prefisso &amp; count.
    ''' </summary>
    Friend Sub DisegnaCelleRepeticoes(P As Panel, Prefisso As String, Ultimo As Integer, Click As EventHandler)
        Dim X As Integer = 0
        For K As Integer = 0 To Ultimo
            Dim Lt As New Label
            Lt.Text = K
            Lt.Size = New Size(24, 16)
            Lt.Location = New Point(X, 0)
            Lt.TextAlign = ContentAlignment.MiddleCenter
            P.Controls.Add(Lt)

            Dim L As New Label
            L.Name = Prefisso & K
            L.AccessibleName = K
            L.Size = New Size(24, 22)
            L.Location = New Point(X, 17)
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.LightGray
            L.Cursor = Cursors.Hand
            AddHandler L.Click, Click
            P.Controls.Add(L)
            X += 26
        Next
    End Sub

    ''' <summary>
    ''' Colours the cells from Ar: Tomato selected (1), Bisque not; gray with no filter (Nothing).
    ''' </summary>
    Friend Sub ColoraCelleRepeticoes(P As Panel, Prefisso As String, Ar As Byte())
        For Each Ct As Control In P.Controls
            If Ct.Name.StartsWith(Prefisso) Then
                Dim K As Integer = Val(Ct.AccessibleName)
                If IsNothing(Ar) Then
                    Ct.BackColor = Color.LightGray
                ElseIf Ar(K) = 1 Then
                    Ct.BackColor = Color.Tomato
                Else
                    Ct.BackColor = Color.Bisque
                End If
            End If
        Next
    End Sub

End Module
