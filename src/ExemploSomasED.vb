''' <summary>
''' For a drawing picked in Sorteios, this form shows how its numbers split into digits and what
''' digit total they give, then marks that total on a grid. On Load the labels are built in code, so
''' DisegnaSorteios and DisegnaSomasED must run before AssegnaSorteio, whose change of NUDsorteios
''' triggers NUDsorteios_ValueChanged. That handler finds the built labels again by the names given
''' at creation, fills them, and attaches mouse handlers only to the marked grid cell. Hovering that
''' cell shows its AccessibleDescription in LabelDescrizioneSomasED, and leaving clears it.
''' </summary>
Public Class ExemploSomasED

    Private Sub ExemploSomasED_Load(sender As Object, e As EventArgs) Handles Me.Load
        DisegnaSorteios()
        DisegnaSomasED()
        AssegnaSorteio()
    End Sub

    ''' <summary>
    ''' Lays out fifteen rows in PanelSomasED, eight then seven, each with a 1-based position label,
    ''' a yellow box "Ls"&amp;i for the number and a label "Lsx"&amp;i for its two digits; each row
    ''' sits AltLS + Spviv = 23 pixels below the previous one.
    ''' </summary>
    Public Sub DisegnaSorteios()
        Dim xi As Integer = 1
        Dim x As Integer
        Dim yi As Integer = 1
        Dim y As Integer = yi
        Dim LarLs As Integer = 30
        Dim LarLsx As Integer = 20
        Dim LarS As Integer = 80
        Dim AltLS As Integer = 20
        Dim SpaSui As Integer = 20
        Dim Spviv As Integer = 3
        For i As Byte = 0 To 7
            x = xi
            Dim L1 As New Label
            L1.Text = i + 1
            L1.AutoSize = False
            L1.TextAlign = ContentAlignment.MiddleCenter
            L1.Size = New Size(LarLsx, AltLS)
            L1.Location = New Point(x, y)
            PanelSomasED.Controls.Add(L1)
            x = x + LarLsx
            Dim L2 As New Label
            L2.Name = "Ls" & i
            L2.AutoSize = False
            L2.TextAlign = ContentAlignment.MiddleCenter
            L2.Size = New Size(LarLs, AltLS)
            L2.BorderStyle = BorderStyle.FixedSingle
            L2.BackColor = Color.LightYellow
            L2.Location = New Point(x, y)
            PanelSomasED.Controls.Add(L2)
            x = x + LarLs + SpaSui
            Dim L3 As New Label
            L3.Name = "Lsx" & i
            L3.AutoSize = False
            L3.TextAlign = ContentAlignment.MiddleLeft
            L3.Size = New Size(LarS, AltLS)
            L3.Location = New Point(x, y)
            PanelSomasED.Controls.Add(L3)
            y += AltLS + Spviv
        Next
        ' The total label lines up under the digit column, at x = 1 + 20 + 30 + 20 = 71, just
        ' below the eighth row.
        x = xi + LarLsx + LarLs + SpaSui
        Dim LS1 As New Label
        LS1.Name = "Lsom1"
        LS1.AutoSize = True
        LS1.Location = New Point(x, y)
        PanelSomasED.Controls.Add(LS1)

        ' Leaves 54 pixels under Lsom1 for its underline and two-line text before the second block
        ' starts.
        y = y + Spviv * 18
        ' Indexes continue at 8 so names run Ls0 to Ls14 without gaps; the value handler relies on
        ' this to find rows 8 up to the last number of the drawing.
        For i As Byte = 8 To 14
            x = xi
            Dim L1 As New Label
            L1.Text = i + 1
            L1.AutoSize = False
            L1.TextAlign = ContentAlignment.MiddleCenter
            L1.Size = New Size(LarLsx, AltLS)
            L1.Location = New Point(x, y)
            PanelSomasED.Controls.Add(L1)
            x = x + LarLsx
            Dim L2 As New Label
            L2.Name = "Ls" & i
            L2.AutoSize = False
            L2.TextAlign = ContentAlignment.MiddleCenter
            L2.Size = New Size(LarLs, AltLS)
            L2.BorderStyle = BorderStyle.FixedSingle
            L2.BackColor = Color.LightYellow
            L2.Location = New Point(x, y)
            PanelSomasED.Controls.Add(L2)
            x = x + LarLs + SpaSui
            Dim L3 As New Label
            L3.Name = "Lsx" & i
            L3.AutoSize = False
            L3.TextAlign = ContentAlignment.MiddleLeft
            L3.Size = New Size(LarS, AltLS)
            L3.Location = New Point(x, y)
            PanelSomasED.Controls.Add(L3)
            y = y + AltLS + Spviv
        Next
        x = xi + LarLsx + LarLs + SpaSui
        Dim LS2 As New Label
        LS2.Name = "Lsom2"
        LS2.AutoSize = True
        LS2.Location = New Point(x, y)
        PanelSomasED.Controls.Add(LS2)

        ' Lop has a fixed position to the right of the rows and receives the subtraction working
        ' written by the value handler.
        Dim xop As Integer = 170
        Dim yop As Integer = 100
        Dim Lop As New Label
        Lop.Name = "Lop"
        Lop.AutoSize = True
        Lop.Location = New Point(xop, yop)
        PanelSomasED.Controls.Add(Lop)

    End Sub

    ''' <summary>
    ''' Builds one column per entry of SomasED.SomasEd in PanelFiltro: a header showing the total it
    ''' stands for (index + SomasED.ElMin), and under it a bordered cell "LsomasED"&amp;i whose
    ''' AccessibleName holds the index, so the mouse handlers can find it again.
    ''' </summary>
    Public Sub DisegnaSomasED()
        Dim xi As Integer = 1
        Dim x As Integer = 1
        Dim yi As Integer = 1
        Dim y As Integer
        Dim LarLs As Integer = 35
        Dim AltLs As Integer = 20
        Dim AltLsx As Integer = 25
        Dim Spviv As Integer = 2
        For i As Byte = 0 To SomasED.SomasEd.Length - 1
            y = yi
            Dim Ls As New Label
            Ls.Text = i + SomasED.ElMin
            Ls.TextAlign = ContentAlignment.MiddleCenter
            Ls.Size = New Size(LarLs * FW, AltLs * FH)
            Ls.Location = New Point(x * FW, y * FH)
            PanelFiltro.Controls.Add(Ls)
            ' The cell starts 20 units below its header, which is the header's height.
            y = yi + 20
            Dim Lsx As New Label
            Lsx.AccessibleName = Format(i)
            Lsx.Name = "LsomasED" & Format(i)
            Lsx.ImageAlign = ContentAlignment.MiddleCenter
            Lsx.TextAlign = ContentAlignment.MiddleCenter
            Lsx.BorderStyle = BorderStyle.FixedSingle
            Lsx.Location = New Point(x * FW, y * FH)
            Lsx.Size = New Size(LarLs * FW, AltLsx * FH)
            PanelFiltro.Controls.Add(Lsx)
            x = x + LarLs + Spviv
            ' Wraps when a further column would reach the panel width; yi then drops by AltLs +
            ' AltLsx + Spviv = 47 for the next line of columns.
            If x + LarLs >= PanelFiltro.Width Then
                x = xi
                yi = yi + AltLs + AltLsx + Spviv
            End If
        Next
    End Sub

    ''' <summary>
    ''' Limits the selector to the drawings in Sorteios, 1-based, and selects the last one; a change
    ''' of Value raises ValueChanged, which fills the display.
    ''' </summary>
    Public Sub AssegnaSorteio()
        NUDsorteios.Minimum = 1
        NUDsorteios.Maximum = Sorteios.Length
        NUDsorteios.Value = Sorteios.Length
    End Sub

    ''' <summary>
    ''' Fills both panels for the drawing chosen in NUDsorteios; any failure, such as a looked-up
    ''' label name that was never built, is caught and shown in a message box.
    ''' </summary>
    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        Try
            ' The selector is 1-based and Sorteios is 0-based, hence the - 1. Colonna needs at
            ' least eight numbers and at most fifteen, one per row built by DisegnaSorteios.
            Dim c() As Byte = Sorteios(NUDsorteios.Value - 1).Colonna
            Dim Unita As Byte = 0
            Dim Dieci As Byte = 0
            Dim Somas As Byte = 0
            Dim Somad As Byte = 0
            Dim Diff As Integer = 0
            Dim sp As Integer = 0
            Dim Somas1 As Byte = 0
            Dim Somad1 As Byte = 0
            ' The first eight numbers give Somas, the sum of their first digits, and Somad, the
            ' sum of their second digits; at most 8 × 9 = 72, which fits a Byte.
            For i As Byte = 0 To 7
                Dim Ls As New Label
                Ls = PanelSomasED.Controls("Ls" & i)
                ' Two-digit formatting splits each number: 7 becomes "07", giving Unita 0 and
                ' Dieci 7, while 23 gives Unita 2 and Dieci 3.
                Ls.Text = Format(c(i), "0#")
                Unita = Val(Ls.Text.Chars(0))
                Dieci = Val(Ls.Text.Chars(1))
                Dim Lsx As New Label
                Lsx = PanelSomasED.Controls("Lsx" & i)
                ' Fixed-width padding stacks the two digits above the totals written into Lsom1.
                Lsx.Text = Format(Unita).PadLeft(2).PadRight(7) & Format(Dieci).PadLeft(2)
                Somas = Somas + Unita
                Somad = Somad + Dieci
            Next
            Dim Lsom1 As New Label
            Lsom1 = PanelSomasED.Controls("Lsom1")
            Lsom1.Text = "______" & vbNewLine & Format(Somas).PadLeft(2).PadRight(7) & Format(Somad).PadLeft(2)

            Unita = 0
            Dieci = 0
            ' The remaining numbers, from index 8 to the end, are summed the same way into Somas1
            ' and Somad1.
            For i As Byte = 8 To c.Length - 1
                Dim Ls As New Label
                Ls = PanelSomasED.Controls("Ls" & i)
                Ls.Text = Format(c(i), "0#")
                Unita = Val(Ls.Text.Chars(0))
                Dieci = Val(Ls.Text.Chars(1))
                Dim Lsx As New Label
                Lsx = PanelSomasED.Controls("Lsx" & i)
                Lsx.Text = Format(Unita).PadLeft(2).PadRight(7) & Format(Dieci).PadLeft(2)
                Somas1 = Somas1 + Unita
                Somad1 = Somad1 + Dieci
            Next
            Dim Lsom2 As New Label
            Lsom2 = PanelSomasED.Controls("Lsom2")
            Lsom2.Text = "______" & vbNewLine & Format(Somas1).PadLeft(2).PadRight(7) & Format(Somad1).PadLeft(2)
            Dim Lop As New Label
            Lop = PanelSomasED.Controls("Lop")
            ' Converting to Integer before subtracting lets a difference go negative, which Byte
            ' arithmetic could not hold. Example: first digits summing to 20 and second digits to
            ' 30 give Diff 10; a second block of 12 and 25 gives sp 13, and the total is 23.
            Diff = CInt(Somad) - CInt(Somas)
            sp = CInt(Somad1) - CInt(Somas1)
            ' Lop shows the working as two subtractions whose results are added under a rule line.
            Lop.Text = Format(Somad).PadLeft(2) & " - " & Format(Somas).PadLeft(2) & " =       " & Format(Diff).PadLeft(2) & " + " & vbNewLine & vbNewLine
            Lop.Text &= Format(Somad1).PadLeft(2) & " - " & Format(Somas1).PadLeft(2) & " =       " & Format(sp).PadLeft(2) & " = " & vbNewLine & vbNewLine
            Lop.Text &= "                 ______" & vbNewLine
            Lop.Text &= "                    " & Format(Diff + sp)
            Lop.Text &= vbNewLine & vbNewLine & vbNewLine & " Soma resultante da elaboração."

            ' Every grid cell is reset first, so only the cell for the current total stays marked.
            For i As Integer = 0 To SomasED.SomasEd.Length - 1
                Dim LsED As New Label
                LsED = PanelFiltro.Controls("LsomasED" & i)
                LsED.BackColor = Color.Bisque
                LsED.Text = ""
                ' Removing before any re-adding stops a cell from collecting a second copy of each
                ' handler when the same total comes up again; removing a handler that is not
                ' attached does nothing.
                RemoveHandler LsED.MouseEnter, AddressOf MouseSopraLabelSomasED_MouseEnter
                RemoveHandler LsED.MouseLeave, AddressOf MouseEsceDaLabelSomasED_MouseLeave
                LsED.AccessibleDescription = ""
                ' Cell i stands for total i + SomasED.ElMin, so with ElMin 5 a total of 23 marks
                ' cell 18; a total outside the grid marks no cell.
                If i = Diff + sp - SomasED.ElMin Then
                    LsED.BackColor = Color.Tomato
                    LsED.Text = "X"
                    ' The description is built after Text is set to X, so ScriveToolTipTextSomasED
                    ' returns the full sentence rather than an empty string.
                    LsED.AccessibleDescription = ScriveToolTipTextSomasED(i, LsED)
                    AddHandler LsED.MouseEnter, AddressOf MouseSopraLabelSomasED_MouseEnter
                    AddHandler LsED.MouseLeave, AddressOf MouseEsceDaLabelSomasED_MouseLeave
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Attached only to the marked cell; clears the description line when the pointer leaves it.
    ''' </summary>
    Public Sub MouseEsceDaLabelSomasED_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneSomasED.Text = ""
        Beep()
    End Sub

    ''' <summary>
    ''' Recovers the cell from the index in the sender's AccessibleName and shows its stored
    ''' description only while the cell still carries its mark.
    ''' </summary>
    Public Sub MouseSopraLabelSomasED_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim numero As Byte = Val(sender.AccessibleName)
            Dim LabelED As New Label
            LabelED = PanelFiltro.Controls("LsomasED" & Format(numero))
            If Trim(LabelED.Text) <> "" Then
                LabelDescrizioneSomasED.Text = LabelED.AccessibleDescription
            Else
                LabelDescrizioneSomasED.Text = ""
            End If

        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the hover text for a marked cell: empty when L has no text, otherwise the drawing
    ''' number and the total x + SomasED.ElMin, so x is a cell index, not the total.
    ''' </summary>
    Public Function ScriveToolTipTextSomasED(x As Byte, L As Label) As String
        Dim ToolTipText As String
        If L.Text = "" Then
            ToolTipText = ""
        Else
            ToolTipText = "    A soma dos digitos do sorteio Nº" & NUDsorteios.Value & " foi " & x + SomasED.ElMin
        End If
        Return ToolTipText
    End Function

End Class
