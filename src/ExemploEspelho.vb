''' <summary>
''' Draws a grid of labels in PanelEspelho from Espelho.MatrizV, with one row per MatrizV entry and
''' one bordered cell per MatrizH value, under column headers C1 to C15. For the draw picked in
''' NudSorteiosEspelho, it highlights the matching cell in each column and shows how many matches
''' each row got. Load draws the grid before AssegnaNudSorteiosEspelho runs, so the hidden count
''' labels already exist when it shows them. Cells are found again by the names given while drawing
''' ("Esp_row_col", "EspLdrow", "Espq"), so those names must stay in step.
''' </summary>
Public Class ExemploEspelho

  Private Sub ExemploEspelho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    DisegnaEspelho()
    AssegnaNudSorteiosEspelho()
  End Sub

  Public Sub DisegnaEspelho()
    'X: orizzontale  - Y: verticale
    Dim PosXi As Integer = 1
    Dim PosX As Integer
    Dim PosY As Integer = 1
    Dim PosXq As Integer
    Dim dimx As Integer = 40
    Dim dimy As Integer = 21
    Dim distx As Integer = 3
    Dim r As Byte
    Dim Q As Byte
    Dim c As Byte
    Dim Lq As Label
    'Posizione X del Q dezzene
    PosXq = CInt((dimx + distx) * 16 + dimx / 2)
    'Scrivo txt delle Dezzene
    PosX = PosXi + dimx
    Dim Lb As Label
    For r = 1 To 15
      Lb = New Label
      Lb.Text = "C" & Format(r)
      Lb.TextAlign = ContentAlignment.MiddleCenter
      Lb.AutoSize = False
      Lb.Size = New Size(dimx, dimy)
      Lb.Location = New Point(PosX, PosY)
      PanelEspelho.Controls.Add(Lb)
      PosX = PosX + (dimx + distx)
    Next
    PosX = CInt(PosX + dimx / 2)
    'Scrivo a destra il Titolo della dezzana delle quntità
    Lq = New Label
    Lq.Name = "Espq"
    Lq.Text = "Quantidade de dezenas"
    Lq.TextAlign = ContentAlignment.MiddleCenter
    Lq.AutoSize = True
    Lq.Location = New Point(PosXq, PosY)
    Lq.Visible = False
    PanelEspelho.Controls.Add(Lq)
    For Q = 0 To Espelho.MatrizV.Length - 1
      PosY = PosY + (dimy + distx)
      PosX = PosXi
      'Scrivo txt delle Linee
      Lb = New Label
      Lb.Text = "L" & Q + 1
      Lb.TextAlign = ContentAlignment.MiddleCenter
      Lb.AutoSize = False
      Lb.Size = New Size(dimx, dimy)
      Lb.Location = New Point(PosX, PosY)
      PanelEspelho.Controls.Add(Lb)
      For c = 0 To Espelho.MatrizV(Q).MatrizH.Length - 1
        'Scrivo txt delle Caselle
        PosX = PosX + (dimx + distx)
        Lb = New Label
        ' AssegnaEspelho looks cells up by this row/column name.
        Lb.Name = "Esp_" & Q & "_" & c
        Lb.Text = Espelho.MatrizV(Q).MatrizH(c)
        Lb.TextAlign = ContentAlignment.MiddleCenter
        Lb.AutoSize = False
        Lb.BorderStyle = BorderStyle.FixedSingle
        Lb.Size = New Size(dimx, dimy)
        Lb.Location = New Point(PosX, PosY)
        PanelEspelho.Controls.Add(Lb)
      Next
      'Scrivo le label vuote del numere delle dezzene
      PosX = CInt(PosX + (dimx + dimx / 2))
      Lb = New Label
      Lb.Name = "EspLd" & Q
      Lb.TextAlign = ContentAlignment.MiddleCenter
      Lb.AutoSize = False
      Lb.Size = New Size(dimx, dimy)
      Lb.Location = New Point(PosXq, PosY)
      ' Stays hidden until AssegnaNudSorteiosEspelho finds a loaded draw list.
      Lb.Visible = False
      PanelEspelho.Controls.Add(Lb)
    Next
  End Sub

  Public Sub AssegnaNudSorteiosEspelho()
    Dim ql As Label
    ' With no draws loaded, the spinner is left as it is and the count labels stay hidden.
    If IsNothing(Sorteios) = False Then
      NudSorteiosEspelho.Minimum = 1
      NudSorteiosEspelho.Maximum = Sorteios.Length
      ' Starts on the last draw, because the spinner is 1-based over Sorteios.
      NudSorteiosEspelho.Value = Sorteios.Length
      NudSorteiosEspelho.Enabled = True
      'Visibilizzo le label vuotze delle quantità
      For r As Byte = 0 To Espelho.MatrizV.Length - 1
        ql = New Label
        ql = PanelEspelho.Controls("EspLd" & r)
        ql.Visible = True
      Next
      ql = New Label
      ql = PanelEspelho.Controls("Espq")
      ql.Visible = True
    End If
  End Sub

  Public Sub AssegnaEspelho()
    Dim lb As Label
    'Svuoto tutte le label
    For i As Byte = 0 To Espelho.MatrizV.Length - 1
      For c As Byte = 0 To Espelho.MatrizV(i).MatrizH.Length - 1
        lb = New Label
        lb = PanelEspelho.Controls("Esp_" & i & "_" & c)
        ' Every cell is reset to the base colour first, so highlights from the previous draw do
        ' not carry over.
        lb.BackColor = Color.Azure
      Next
    Next
    'Colonna delle quantità
    Dim Espq As Byte()
    Dim EspqTesto As String()
    ' This gives 11 slots (indices 0 to 10), which matches the "11 linha" text, so it assumes
    ' MatrizV has at most 11 rows.
    ReDim Espq(10)
    'Coloro con un colore diverso il numero delle Dezzene e antoriempio sull'ultima colonna il numero dei dezzene della linea
    For co As Byte = 0 To Sorteios(NudSorteiosEspelho.Value - 1).Colonna.Length - 1
      For l As Byte = 0 To Espelho.MatrizV.Length - 1
        If Sorteios(NudSorteiosEspelho.Value - 1).Colonna(co) = Espelho.MatrizV(l).MatrizH(co) Then
          lb = New Label
          lb = PanelEspelho.Controls("Esp_" & l & "_" & co)
          lb.BackColor = Color.SkyBlue
          Espq(l) += 1
          Exit For
        End If
      Next
    Next
    For l As Byte = 0 To Espelho.MatrizV.Length - 1
      lb = New Label
      lb = PanelEspelho.Controls("EspLd" & l)
      lb.Text = Espq(l)
    Next
    ' Counts such as 2,1,0 become "2-1-0" in the summary text.
    EspqTesto = Array.ConvertAll(Of Byte, String)(Espq, Function(x) x.ToString())
    LabelEspelho2.Text = "No concurso " & NudSorteiosEspelho.Value & " a sequência das quantidade de dezenas nas 11 linha foi (" & String.Join("-", EspqTesto) & ")"
  End Sub

  Private Sub NudSorteiosEspelho_ValueChanged(sender As Object, e As EventArgs) Handles NudSorteiosEspelho.ValueChanged
    AssegnaEspelho()
  End Sub

End Class
