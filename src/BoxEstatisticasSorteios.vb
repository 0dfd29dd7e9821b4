''' <summary>
''' Shows a topmost pop-up at the mouse pointer with the text from StringaSorteios, or "Sem
''' sorteios" when empty; set the property before the form loads, since only Load reads it.
''' </summary>
Public Class BoxEstatisticasSorteios

  Private StringaLabel As String

  Public WriteOnly Property StringaSorteios As String
    Set(ByVal value As String)
      StringaLabel = value
    End Set
  End Property

  Private Sub BoxEstatisticasSorteios_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    MyBase.Dispose()
  End Sub

  Private Sub BoxEstatisticasSorteios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    If StringaLabel = "" Then
      ' Zero minimum and maximum sizes remove the size limits, so AutoSize can fit the form to the
      ' label.
      Me.Size = New Size(0, 0)
      Me.AutoSize = True
      Me.MinimumSize = New System.Drawing.Size(0, 0)
      Me.MaximumSize = New System.Drawing.Size(0, 0)
      Me.AutoScroll = False
      LabelSorteios.Text = "Sem sorteios"
      LabelSorteios.Location = New Point(10, 10)
      Me.Size = New Size(Me.Size.Width + 10, Me.Size.Height + 10)
    Else
      LabelSorteios.Text = StringaLabel
    End If

    Me.Location = New Drawing.Point(Me.MousePosition)

    ' Example: pointer at Y=700, form height 150, working area height 800; 850 > 800, so the form
    ' opens at Y=550.
    If Me.MousePosition.Y + Me.Size.Height > My.Computer.Screen.WorkingArea.Height Then
      Me.Location = New Drawing.Point(Me.Location.X, Me.Location.Y - Me.Size.Height)
    End If

    Me.TopMost = True

  End Sub
End Class
