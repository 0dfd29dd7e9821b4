' Illustrates a statistic that compares two consecutive entries of Sorteios by summing the
' absolute differences of their numbers position by position. On load, one panel gets 15 rows of
' labels plus a total label, and another gets a grid of cells with one cell per index of
' RepeticoesSomaDiff.Repet. Setting the spinner then fills the rows and marks the grid cell whose
' index equals the sum. Labels are found again by the names given when they are drawn, so both
' drawing routines must run before the spinner is set.
Imports System.Math

Public Class ExemploRepeticoesSomaDiff
    Private Sub ExemploRepeticoesSomaDiff_Load(sender As Object, e As EventArgs) Handles Me.Load
        DisegnaSorteios()
        DisegnaRepeticoesSomaDiff2()

        ' This runs last because the ValueChanged handler looks up the labels by name, and those
        ' labels do not exist until both drawing routines have run.
        AssegnaSorteio()
    End Sub
    Public Sub AssegnaSorteio()
        ' The minimum is 2 because the handler reads Sorteios(Value - 2). A value of 1 would ask
        ' for index -1.
        NUDsorteios.Minimum = 2
        NUDsorteios.Maximum = Sorteios.Length
        ' Starting at Length compares the last two entries.
        NUDsorteios.Value = Sorteios.Length
    End Sub
    Public Sub DisegnaSorteios()
        Dim i As Integer = 1 'X
        Dim x As Integer
        Dim j As Integer = 1 'Y
        Dim L1 As Integer = 30
        Dim L2 As Integer = 10
        Dim L3 As Integer = 50
        Dim A As Integer = 20
        Dim Dx1 As Integer = 20
        Dim Dy2 As Integer = 3

        ' Each of the 15 rows holds the first value, a dash, the second value and the difference.
        ' With these sizes their x positions are 1, 51, 81 and 131. Every row restarts at x = 1
        ' and moves down A + Dy2 = 23 pixels.
        For k1 As Byte = 0 To 14
            x = i
            Dim Label1 As New Label
            Label1.Name = "L1" & k1
            Label1.AutoSize = False
            Label1.BorderStyle = BorderStyle.FixedSingle
            Label1.TextAlign = ContentAlignment.MiddleCenter
            Label1.BackColor = Color.LightYellow
            Label1.Size = New Size(L1, A)
            Label1.Location = New Point(x, j)
            PanelSomaDiff.Controls.Add(Label1)
            x = x + L1 + Dx1

            Dim Label2 As New Label
            Label2.Text = "-"
            Label2.AutoSize = False
            Label2.TextAlign = ContentAlignment.MiddleCenter
            Label2.Size = New Size(L2, A)
            Label2.Location = New Point(x, j)
            PanelSomaDiff.Controls.Add(Label2)
            x = x + L2 + Dx1

            Dim Label3 As New Label
            Label3.Name = "L2" & k1
            Label3.AutoSize = False
            Label3.BorderStyle = BorderStyle.FixedSingle
            Label3.TextAlign = ContentAlignment.MiddleCenter
            Label3.BackColor = Color.LightYellow
            Label3.Size = New Size(L1, A)
            Label3.Location = New Point(x, j)
            PanelSomaDiff.Controls.Add(Label3)
            x = x + L1 + Dx1

            Dim Label4 As New Label
            Label4.Name = "Ld" & k1
            Label4.AutoSize = False
            Label4.TextAlign = ContentAlignment.MiddleCenter
            Label4.Size = New Size(L3, A)
            Label4.Location = New Point(x, j)
            PanelSomaDiff.Controls.Add(Label4)
            j = j + A + Dy2
        Next


        ' After the loop, x still holds the difference column's position (131) and j lies below
        ' the last row (1 + 15*23 = 346), so the total sits under the differences.
        Dim Label5 As New Label
        Label5.Name = "Ls"
        Label5.AutoSize = True
        Label5.TextAlign = ContentAlignment.MiddleCenter
        Label5.Location = New Point(x, j)
        PanelSomaDiff.Controls.Add(Label5)

    End Sub
    Public Sub DisegnaRepeticoesSomaDiff2()
        Dim i As Integer = 1
        Dim x As Integer = 1 'X
        Dim j As Integer = 1 'Y
        Dim y As Integer
        Dim L1 As Integer = 35
        Dim L2 As Integer = 20
        Dim L3 As Integer = 25
        Dim Dx As Integer = 2

        ' Positions and sizes are scaled by FW and FH. Each cell is a number caption with a
        ' bordered label 20 units below it. When the next cell would reach the panel width, x
        ' returns to 1 and j grows by 20 + 25 + 2 = 47.
        For k1 As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
            y = j
            Dim lbl As New Label
            lbl.Text = k1
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.Size = New Size(L1 * FW, L2 * FH)
            lbl.Location = New Point(x * FW, y * FH)
            PanelFiltro.Controls.Add(lbl)

            y = j + 20

            Dim lbl2 As New Label
            ' The index is kept in AccessibleName so the MouseEnter handler can find this label
            ' again by name.
            lbl2.AccessibleName = Format(k1, "")
            lbl2.Name = "LrepetSD" & Format(k1, "")
            lbl2.ImageAlign = ContentAlignment.MiddleCenter
            lbl2.TextAlign = ContentAlignment.MiddleCenter
            lbl2.BorderStyle = BorderStyle.FixedSingle
            lbl2.Location = New Point(x * FW, y * FH)
            lbl2.Size = New Size(L1 * FW, L3 * FH)
            PanelFiltro.Controls.Add(lbl2)

            x = x + L1 + Dx
            If x + L1 >= PanelFiltro.Width Then
                x = i
                j = j + L2 + L3 + Dx
            End If
        Next
    End Sub
    ''' <summary>
    ''' Leaving a marked cell clears the description text.
    ''' </summary>
    Public Sub MouseEsceDaLabelRepeticoesSD2_MouseLeave(sender As System.Object, e As System.EventArgs)
        LabelDescrizioneRepeticoesSomaDiff.Text = ""
        Beep()
    End Sub
    Public Sub MouseSopraLabelRepeticoesSD2_MouseEnter(sender As System.Object, e As System.EventArgs)
        Try
            ' The cell index comes from the sender's AccessibleName. Any failure, such as a
            ' missing label, is passed to InviaEmailErrori.
            Dim k As Byte = Val(sender.AccessibleName)
            Dim Le As New Label
            Le = PanelFiltro.Controls("LrepetSD" & Format(k, ""))
            If Trim(Le.Text) <> "" Then
                LabelDescrizioneRepeticoesSomaDiff.Text = Le.AccessibleDescription
            Else
                LabelDescrizioneRepeticoesSomaDiff.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' The text is empty only when the label is blank. The caller sets the label to "X" first, so
    ''' the sentence with the sum x is returned.
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoesSD2(ByVal x As Byte, ByVal L As Label) As String
        If L.Text = "" Then
            Return ""
        End If
        Return "   Entre os sorteios Nº" & NUDsorteios.Value & " e Nº" & NUDsorteios.Value - 1 & " a soma das subtrações foi " & x
    End Function
    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        LabelMsg1.Text = "A estatística do filtro é criada comparando um sorteio e o anterior. No exemplo abaixo são comparados os sorteios "
        LabelMsg1.Text += "Nº" & NUDsorteios.Value & " e Nº" & NUDsorteios.Value - 1 & ". "
        LabelMsg1.Text += "A comparação é feita subtraindo as dezenas na mesma posição do volante e depois somando os 15 resultados das subtrações." & vbNewLine
        LabelMsg1.Text += "O filtro compara as combinações que estão sendo geradas com o último sorteio (ou sorteio de referência), no exemplo o sorteio "
        LabelMsg1.Text += "Nº" & NUDsorteios.Value & "."
        ' Indexes Value-2 and Value-1 are zero-based, so a spinner value N compares the (N-1)th
        ' and Nth entries in the same 1-based numbering the message uses.
        Dim Col1() As Byte = Sorteios(NUDsorteios.Value - 2).Colonna
        Dim Col2() As Byte = Sorteios(NUDsorteios.Value - 1).Colonna
        Dim c As Byte
        Dim SD As Integer = 0
        For k As Byte = 0 To Col1.Length - 1
            Dim L1 As New Label
            L1 = PanelSomaDiff.Controls("L1" & k)
            L1.Text = Col1(k)
            Dim L2 As New Label
            L2 = PanelSomaDiff.Controls("L2" & k)
            L2.Text = Col2(k)
            Dim SD1 As New Label
            SD1 = PanelSomaDiff.Controls("Ld" & k)
            ' The larger value is always subtracted from the smaller so the Byte c never goes
            ' negative. For example, 3 and 7 give 4 either way.
            If Col1(k) > Col2(k) Then
                c = Col1(k) - Col2(k)
                SD = SD + c
            Else
                c = Col2(k) - Col1(k)
                SD = SD + c
            End If
            SD1.Text = "= " & c
        Next
        Dim S As New Label
        S = PanelSomaDiff.Controls("Ls")
        ' The underscores and blank lines draw a total line above the sum.
        S.Text = "_______" & vbNewLine & vbNewLine & SD

        ' Every cell is reset before the cell whose index equals SD is marked. If SD is past the
        ' last index, no cell is marked.
        For k As Integer = 0 To RepeticoesSomaDiff.Repet.Length - 1
            Dim L As New Label
            L = PanelFiltro.Controls("LrepetSD" & k)
            L.BackColor = Color.Bisque
            L.Text = ""
            ' The handlers are removed before they may be added, so changing the value repeatedly
            ' does not stack duplicate handlers.
            RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelRepeticoesSD2_MouseEnter
            RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesSD2_MouseLeave
            L.AccessibleDescription = ""
            If k = SD Then
                L.BackColor = Color.Tomato
                L.Text = "X"
                L.AccessibleDescription = ScriveToolTipTextRepeticoesSD2(k, L)
                AddHandler L.MouseEnter, AddressOf MouseSopraLabelRepeticoesSD2_MouseEnter
                AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelRepeticoesSD2_MouseLeave
            End If
        Next
    End Sub
End Class
