''' <summary>
''' Builds a grid of clickable labels, one for each possible score, and keeps a 0/1 selection mask
''' in SomasED.SomasEd that filters combinations by that score. A draw's score is the sum of the
''' units digits of its numbers minus the sum of their tens digits, and score minus SomasED.ElMin is
''' its index in SomasEd, Somme and the label names. DisegnaSomasED creates the controls, then
''' colours them from the mask and fills each with how many draws reached that score. The click
''' handlers edit the mask and the label colours together, and ControllaSoma_ED derives
''' SomasED.Ativo from the mask. ElaboraSoma_ED and VerificaFiltriSomasED test a combination only
''' while Ativo is set, SalvaSomasED and CaricaSomasED write and read the mask, and
''' CreaBoxEstatisticaSomasED lists every draw's score. Every routine finds labels again by the name
''' "LsomasED" plus index, so DisegnaSomasED must run before any of them touches the panel.
''' </summary>
Module M_Soma_ED

    ''' <summary>
    ''' Positions are kept in layout units and multiplied by FW and FH when placed; each score gets
    ''' a caption label and, 20 units below it, a clickable cell.
    ''' </summary>
    Sub DisegnaSomasED()
        Dim EstX1 As Integer = 1
        Dim EstX As Integer = 1
        Dim EstY As Integer = 1
        Dim EstY1 As Integer
        Dim LarLab As Integer = 35
        Dim HaLab As Integer = 20
        Dim HL As Integer = 25
        Dim DistX = 5

        ' The arrow stays hidden until AssegnaValoriSomasED has counted the draws and shows it;
        ' its click goes to Lotofacil.BoxEst_Click.
        Dim FreccSoma As New PictureBox
        FreccSoma.Name = "FrecciaSomasED"
        FreccSoma.Image = My.Resources.freccia
        FreccSoma.SizeMode = PictureBoxSizeMode.AutoSize
        FreccSoma.BorderStyle = BorderStyle.None
        FreccSoma.Cursor = Cursors.Hand
        FreccSoma.Location = New Point(EstX * FW, EstY * FH)
        AddHandler FreccSoma.Click, AddressOf Lotofacil.BoxEst_Click
        FreccSoma.Visible = False
        Lotofacil.PanelSomasED.Controls.Add(FreccSoma)

        EstY += 20
        For jj As Byte = 0 To SomasED.SomasEd.Length - 1

            EstY1 = EstY
            Dim LC1 As New Label
            ' The caption shows the score itself, its index plus ElMin.
            LC1.Text = jj + SomasED.ElMin
            LC1.TextAlign = ContentAlignment.MiddleCenter
            LC1.Size = New Size(LarLab * FW, HaLab * FH)
            LC1.Location = New Point(EstX * FW, EstY1 * FH)
            Lotofacil.PanelSomasED.Controls.Add(LC1)

            EstY1 = EstY + 20
            Dim LS As New Label
            ' AccessibleName carries the index so the click and hover handlers can recover it with
            ' Val, while Name is the key every other routine uses to find the label.
            LS.AccessibleName = Format(jj, "")
            LS.Name = "LsomasED" & Format(jj, "")
            LS.ImageAlign = ContentAlignment.MiddleCenter
            LS.TextAlign = ContentAlignment.MiddleCenter
            LS.BorderStyle = BorderStyle.FixedSingle
            LS.Location = New Point(EstX * FW, EstY1 * FH)
            LS.Size = New Size(LarLab * FW, HL * FH)
            AddHandler LS.Click, AddressOf LabSomasED_Click
            Lotofacil.PanelSomasED.Controls.Add(LS)

            ' Each cell advances 40 units (35 wide plus a 5 gap); once the next cell would reach
            ' the panel width, X returns to 1 and Y drops 50 units (20 caption, 25 cell, 5 gap) to
            ' start a new row.
            EstX += (LarLab + DistX)
            If EstX + LarLab >= Lotofacil.PanelSomasED.Width Then
                EstX = EstX1
                EstY += (HaLab + HL + DistX)
            End If

        Next

        ' Both calls need the labels created above; colours come from the mask, then the counts
        ' are written.
        AssegnaSomasED()
        AssegnaValoriSomasED()

    End Sub
    ''' <summary>
    ''' Any entry above zero is painted Tomato and zero is painted Bisque, the same colours the
    ''' selection routines use.
    ''' </summary>
    Sub AssegnaSomasED()
        For jjj As Byte = 0 To SomasED.SomasEd.Length - 1
            Dim LS As New Label
            LS = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(jjj, "")), Label)
            If SomasED.SomasEd(jjj) > 0 Then
                LS.BackColor = Color.Tomato
            Else
                LS.BackColor = Color.Bisque
            End If
            LS.Cursor = Cursors.Hand
        Next
    End Sub
    Sub AssegnaValoriSomasED()

        ' With no draws loaded, the labels keep whatever text and colour they already had.
        If IsNothing(Sorteios) Then Exit Sub

        Dim DS As String = "Somas dos digitos esquerda e direita dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbNewLine & vbNewLine

        Dim ESNumSorteio1 As String = ""

        ' Somme is a histogram with one slot per label, indexed like SomasEd.
        Dim Somme(SomasED.SomasEd.Length - 1) As Integer

        Try

            ' Every label is blanked and its red mark reset, so scores that no longer occur keep
            ' no old count.
            For jjj As Byte = 0 To Somme.Length - 1
                Dim LSom1 As New Label
                LSom1 = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(jjj, "")), Label)
                LSom1.Text = ""
                LSom1.ForeColor = Color.Black
            Next

        Catch ex As Exception
            InviaEmailErrori(ex, "try=0", False)
        End Try

        Dim SommaTemp(14) As Byte
        Dim SommaDX As Integer
        Dim SommaSX As Integer
        Dim SommaTotale As Integer
        Dim Totale As Integer

        Try

            For jj = 0 To Sorteios.Length - 1

                ' Draws rejected by AssegnaNumeroSorteioBenete are left out of both the histogram
                ' and the recent list.
                If AssegnaNumeroSorteioBenete(Sorteios(jj).Numero) = False Then Continue For
                Dim ValoreSX As Integer = 0
                Dim ValoreDX As Integer = 0
                Dim ValoreTot1 As Integer
                Dim ValoreDX1 As Integer
                Dim ValoreSX1 As Integer
                For jjj = 0 To 7 'Colonna
                    ' The two-digit format splits each number into tens and units: 7 becomes "07",
                    ' giving 0 and 7; 23 gives 2 and 3.
                    Dim valX As String = Format(Sorteios(jj).Colonna(jjj), "0#")
                    Dim SX As Byte = Val(valX(0))
                    Dim DX As Byte = Val(valX(1))
                    ValoreSX = ValoreSX + SX
                    ValoreDX = ValoreDX + DX
                Next

                ValoreDX1 = ValoreDX - ValoreSX

                ValoreSX = 0
                ValoreDX = 0
                For jjj = 8 To Sorteios(jj).Colonna.Length - 1 'Colonna
                    Dim valX As String = Format(Sorteios(jj).Colonna(jjj), "0#")
                    Dim SX As Byte = Val(valX(0))
                    Dim DX As Byte = Val(valX(1))
                    ValoreSX = ValoreSX + SX
                    ValoreDX = ValoreDX + DX
                Next
                ValoreSX1 = ValoreDX - ValoreSX
                ' Each half gives its units sum minus its tens sum, so Totale is that difference
                ' over the whole draw. Example: 01 to 08 give 36 − 0 = 36; 09 to 15 give units
                ' 9+0+1+2+3+4+5 = 24 and tens 6, so 18; Totale is 54.
                Totale = ValoreDX1 + ValoreSX1

                ' A score whose index falls outside Somme raises an exception, which the Catch
                ' reports, and the draws after it are not counted.
                Somme(Totale - SomasED.ElMin) += 1

                ' Only the last UltimosConc draws by array position go into the recent list, each
                ' written as the number padded to 4, " -   ", the score padded to 2, and a closing
                ' "|".
                If jj + Lotofacil.UltimosConc >= Sorteios.Length Then
                    ESNumSorteio1 += Format(Sorteios(jj).Numero, "").PadLeft(4, " ") & " -   " & Format(Totale, "").PadLeft(2, " ") & "|"
                End If

            Next

        Catch ex As Exception
            InviaEmailErrori(ex, "try=1", False)
        End Try

        Dim LSom = New Label
        ' Totale still holds the score of the last draw counted in the loop, so the red text marks
        ' that draw's score; with no draw counted no label has that index, and none is marked.
        LSom = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(Totale - SomasED.ElMin, "")), Label)
        If Not IsNothing(LSom) Then LSom.ForeColor = Color.Red

        Dim stringSeparators() As String = {"|"}
        ' Walking the split pieces backwards puts the draw that is last in the array first in DS,
        ' one per line.
        Dim words As String() = ESNumSorteio1.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
        For jjjA = words.Length - 1 To 0 Step -1
            DS += words(jjjA) & vbNewLine
        Next

        Dim F As New PictureBox
        F = CType(Lotofacil.PanelSomasED.Controls("FrecciaSomasED"), PictureBox)
        F.AccessibleDescription = "Somas Esquerda/Direita"
        F.Visible = True

        Try

            ' The count must be written before ScriveToolTipTextSomasED runs, because that
            ' function reads it back from the label's Text; a zero count stays blank.
            For jjj As Byte = 0 To Somme.Length - 1
                Dim LSom1 As New Label
                LSom1 = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(jjj, "")), Label)
                If Somme(jjj) = 0 Then
                    LSom1.Text = ""
                Else
                    LSom1.Text = Somme(jjj)
                End If
                LSom1.AccessibleDescription = ScriveToolTipTextSomasED(jjj)
                AddHandler LSom1.MouseEnter, AddressOf MouseSopraLabelSomasED_MouseEnter
                AddHandler LSom1.MouseLeave, AddressOf MouseEsceDaLabelSomasED_MouseLeave
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "try=2", False)
        End Try

        Lotofacil.LLexemploSomasED.Enabled = True

    End Sub
    Sub MouseEsceDaLabelSomasED_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Lotofacil.LabelDescrizioneSomasED.Text = ""
    End Sub
    ''' <summary>
    ''' The index comes from AccessibleName; a cell with no count shows no description.
    ''' </summary>
    Sub MouseSopraLabelSomasED_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim J As Byte = Val(sender.AccessibleName)
            Dim LS = New Label
            LS = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(J, "")), Label)
            If Trim(LS.Text) <> "" Then
                Lotofacil.LabelDescrizioneSomasED.Text = LS.AccessibleDescription
            Else
                Lotofacil.LabelDescrizioneSomasED.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the description from the count shown on label x, where a blank label reads as 0,
    ''' using the singular "concurso" only for a count of 1. Example: label 3 showing "1" gives "
    ''' Em 1 concurso a soma dos digitos foi " followed by 3 + ElMin.
    ''' </summary>
    Function ScriveToolTipTextSomasED(ByVal x As Byte) As String
        Dim LSom As New Label
        LSom = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(x, "")), Label)
        Dim n As Integer = 0
        If Trim(LSom.Text) <> "" Then n = Val(LSom.Text)
        Dim V As String
        If n = 1 Then V = "concurso" Else V = "concursos"
        Return "   Em " & n & " " & V & " a soma dos digitos foi " & x + SomasED.ElMin
    End Function
    Sub LabSomasED_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Lab As Byte = Val(sender.AccessibleName)

        ' While a statistics box exists, a click lists the draws whose Estatistica equals this
        ' label's value (its index plus ElMin), and the selection stays unchanged.
        If BoxEstatisticas.Created = True Or BoxEstatisticasSorteios.Created = True Then
            Dim stringa As String = Format(Lab + SomasED.ElMin, "")
            Dim numero As String = ""
            For jj = 0 To BoxEstatisticas.Lista.Count - 1

                If BoxEstatisticas.Lista(jj).Estatistica = stringa Then
                    numero += BoxEstatisticas.Lista(jj).Sorteio & vbNewLine
                End If

            Next
            BoxEstatisticasSorteios.StringaSorteios = numero
            BoxEstatisticasSorteios.Show()
        Else

            ' The modifier keys held at the moment of the click decide how the mask changes.
            Dim ShiftDown As Boolean = My.Computer.Keyboard.ShiftKeyDown
            Dim CtrlDown As Boolean = My.Computer.Keyboard.CtrlKeyDown

            Dim NumLabAttive As Byte = QuantitaLabelSelezionateSomasED()
            ' On a plain click with one label selected, clicking that label clears it and clicking
            ' another moves the selection there; with none selected the clicked label is selected;
            ' with several selected they are replaced by the clicked one.
            If ShiftDown = False And CtrlDown = False Then
                If NumLabAttive = 1 And SomasED.SomasEd(Lab) = 0 Then
                    DeselezionaTutteLabelSomasED()
                    SelezionaUnaLabelSomasED(Lab)
                ElseIf NumLabAttive = 1 And SomasED.SomasEd(Lab) = 1 Then
                    DeselezionaTutteLabelSomasED()
                ElseIf NumLabAttive = 0 Then
                    SelezionaUnaLabelSomasED(Lab)
                Else
                    DeselezionaTutteLabelSomasED()
                    SelezionaUnaLabelSomasED(Lab)
                End If
            ElseIf ShiftDown = True And CtrlDown = False Then
                If NumLabAttive = 0 Then
                    SelezionaUnaLabelSomasED(Lab)
                Else
                    Dim Maxx As Byte = TrovaPosizioneUnaLabelSelezionataSomasED()
                    Dim min As Byte = Lab
                    DeselezionaTutteLabelSomasED()
                    ' Argument order does not matter, since the routine sorts its bounds with
                    ' Math.Min and Math.Max.
                    SelezionaLabelDaMinAMaxSomasED(Maxx, min)
                End If
            ElseIf ShiftDown = False And CtrlDown = True Then
                ' Ctrl toggles just the clicked label; with Shift and Ctrl held together no branch
                ' matches and the mask is left as it was.
                If SomasED.SomasEd(Lab) = 0 Then
                    SelezionaUnaLabelSomasED(Lab)
                Else
                    DeselezionaUnaLabelSomasED(Lab)
                End If
            End If

            ' The flag is set on every selection click, including one that changes nothing.
            SistemaModificatoLF = True
        End If

        ' Runs after both branches, including a statistics-box click that changes no selection.
        M_AsteriscoTabControls.M_ControllaSoma_ED()

    End Sub
    ''' <summary>
    ''' Counts only entries equal to exactly 1.
    ''' </summary>
    Function QuantitaLabelSelezionateSomasED() As Byte
        Dim tot As Byte = 0
        Dim jj As New Byte
        For jj = 0 To SomasED.SomasEd.Length - 1
            If SomasED.SomasEd(jj) = 1 Then tot += 1
        Next
        Return tot
    End Function
    Sub DeselezionaTutteLabelSomasED()
        Dim jj As New Byte
        For jj = 0 To SomasED.SomasEd.Length - 1
            Dim LS As New Label
            LS = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(jj, "")), Label)
            LS.BackColor = Color.Bisque
            SomasED.SomasEd(jj) = 0
        Next
    End Sub
    Sub SelezionaUnaLabelSomasED(ByVal C As Byte)
        Dim LS As New Label
        LS = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(C, "")), Label)
        SomasED.SomasEd(C) = 1
        LS.BackColor = Color.Tomato
    End Sub
    ''' <summary>
    ''' Returns the lowest selected index, or 0 when nothing is selected, so the caller uses it only
    ''' when the count is above zero.
    ''' </summary>
    Function TrovaPosizioneUnaLabelSelezionataSomasED() As Byte
        Dim pos As New Byte
        For jj As Byte = 0 To SomasED.SomasEd.Length - 1
            If SomasED.SomasEd(jj) = 1 Then
                pos = jj
                Exit For
            End If
        Next
        Return pos
    End Function
    ''' <summary>
    ''' Selects the whole inclusive range whichever bound is given first.
    ''' </summary>
    Sub SelezionaLabelDaMinAMaxSomasED(ByVal Min As Byte, ByVal Max As Byte)

        Dim pos1 As Byte = Math.Min(Min, Max)
        Dim pos2 As Byte = Math.Max(Min, Max)
        Dim jj As Byte
        For jj = pos1 To pos2
            Dim LS As New Label
            LS = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(jj, "")), Label)
            LS.BackColor = Color.Tomato
            SomasED.SomasEd(jj) = 1
        Next

    End Sub
    Sub DeselezionaUnaLabelSomasED(ByVal C As Byte)
        Dim LS As New Label
        LS = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(C, "")), Label)
        SomasED.SomasEd(C) = 0
        LS.BackColor = Color.Bisque
    End Sub
    ''' <summary>
    ''' Clears the mask and colours like DeselezionaTutteLabelSomasED, then updates the tab marker.
    ''' </summary>
    Sub LimparFiltroSomasED()
        For jj As Byte = 0 To SomasED.SomasEd.Length - 1
            Dim LS As New Label
            LS = CType(Lotofacil.PanelSomasED.Controls("LsomasED" & Format(jj, "")), Label)
            SomasED.SomasEd(jj) = 0
            LS.BackColor = Color.Bisque
        Next

        M_AsteriscoTabControls.M_ControllaSoma_ED()

    End Sub
    ''' <summary>
    ''' Returns False only when the filter is active and the combination's score is unselected;
    ''' otherwise returns True. Col2 needs at least 8 entries, and its score minus ElMin must fall
    ''' within SomasEd.
    ''' </summary>
    Function ElaboraSoma_ED(ByVal Col2 As Byte()) As Boolean

        Dim x As Boolean = True
        If SomasED.Ativo = True Then

            Dim ValoreSX As Integer = 0
            Dim ValoreDX As Integer = 0
            Dim ValoreTot1 As Integer
            Dim ValoreDX1 As Integer
            Dim ValoreSX1 As Integer = 0
            Dim Totale As Integer
            For jjj = 0 To 7 'Colonna
                Dim valX As String = Format(Col2(jjj), "0#")
                Dim SX As Byte = Val(valX(0))
                Dim DX As Byte = Val(valX(1))
                ValoreSX = ValoreSX + SX
                ValoreDX = ValoreDX + DX
            Next

            ValoreDX1 = ValoreDX - ValoreSX

            ValoreSX = 0
            ValoreDX = 0
            For jjj = 8 To Col2.Length - 1 'Colonna
                Dim valX As String = Format(Col2(jjj), "0#")
                Dim SX As Byte = Val(valX(0))
                Dim DX As Byte = Val(valX(1))
                ValoreSX = ValoreSX + SX
                ValoreDX = ValoreDX + DX
            Next
            ValoreSX1 = ValoreDX - ValoreSX
            Totale = ValoreDX1 + ValoreSX1
            If SomasED.SomasEd(Totale - SomasED.ElMin) = 0 Then
                x = False
            End If
        End If

        Return x

    End Function
    ''' <summary>
    ''' Ativo is reset first, so clearing every entry turns the filter off; the first selected entry
    ''' sets it and the function returns True.
    ''' </summary>
    Function ControllaSoma_ED() As Boolean
        Dim x As Boolean = False
        SomasED.Ativo = False
        For jj As Byte = 0 To SomasED.SomasEd.Length - 1
            If SomasED.SomasEd(jj) = 1 Then
                SomasED.Ativo = True
                x = True
                Exit For
            End If
        Next
        Return x
    End Function
    ''' <summary>
    ''' Returns an empty string when the filter is off or the draw's score is selected; otherwise it
    ''' returns one line naming the selected scores, joined with ", ", and the score the draw
    ''' reached.
    ''' </summary>
    Public Function VerificaFiltriSomasED(ByVal ColSorteio As Byte()) As String

        Dim filtroErr As String = ""

        If SomasED.Ativo = True Then

            Dim ValoreSX As Integer = 0
            Dim ValoreDX As Integer = 0
            Dim ValoreTot1 As Integer
            Dim ValoreDX1 As Integer
            Dim ValoreSX1 As Integer = 0
            Dim Totale As Integer
            For jjj = 0 To 7 'Colonna
                Dim valX As String = Format(ColSorteio(jjj), "0#")
                Dim SX As Byte = Val(valX(0))
                Dim DX As Byte = Val(valX(1))
                ValoreSX = ValoreSX + SX
                ValoreDX = ValoreDX + DX
            Next

            ValoreDX1 = ValoreDX - ValoreSX

            ValoreSX = 0
            ValoreDX = 0
            For jjj = 8 To ColSorteio.Length - 1 'Colonna
                Dim valX As String = Format(ColSorteio(jjj), "0#")
                Dim SX As Byte = Val(valX(0))
                Dim DX As Byte = Val(valX(1))
                ValoreSX = ValoreSX + SX
                ValoreDX = ValoreDX + DX
            Next
            ValoreSX1 = ValoreDX - ValoreSX
            Totale = ValoreDX1 + ValoreSX1

            Dim SommaSorteio As Integer = Totale - SomasED.ElMin
            Dim StringaSommeSelezionate As String
            Dim Lista As New List(Of String)
            For jj As Byte = 0 To SomasED.SomasEd.Length - 1
                If SomasED.SomasEd(jj) = 1 Then Lista.Add(Format(jj + SomasED.ElMin, ""))
            Next
            StringaSommeSelezionate = String.Join(", ", Lista.ToArray)

            If SomasED.SomasEd(SommaSorteio) = 0 Then
                ' SommaSorteio is an index, so ElMin is added back to print the score.
                filtroErr += "Somas Esquerda/Direita: Selecionados " & StringaSommeSelezionate & " - No Sorteio saiu " & Format(SommaSorteio + SomasED.ElMin, "") & vbNewLine
            End If
        End If

        Return filtroErr

    End Function
    ''' <summary>
    ''' Writes a "SomasED" header line, then one line with one character per entry; since the
    ''' selection routines store only 0 or 1, a five-entry mask with index 2 selected writes
    ''' "00100".
    ''' </summary>
    Sub SalvaSomasED(ByVal SW As IO.StreamWriter)

        SW.WriteLine("SomasED")

        Dim NewRiga As String = ""
        For jj As Byte = 0 To SomasED.SomasEd.Length - 1
            NewRiga += Format(SomasED.SomasEd(jj), "")
        Next
        SW.WriteLine(NewRiga)

    End Sub
    ''' <summary>
    ''' For a file version below 62 nothing is read and the mask is cleared; otherwise the header
    ''' line and the mask line are read, and each is passed through AdicionaSS1 and appended to SS1
    ''' in read order.
    ''' </summary>
    Sub CaricaSomasED(ByRef SR As IO.StreamReader, ByVal verFile As Integer, ByRef SS1 As String)

        If verFile < 62 Then
            For jj As Byte = 0 To SomasED.SomasEd.Length - 1
                SomasED.SomasEd(jj) = 0
            Next
            Exit Sub
        End If

        Dim Riga As String = SR.ReadLine
        SS1 += AdicionaSS1(Riga)

        Riga = SR.ReadLine
        SS1 += AdicionaSS1(Riga)

        ' Val turns each character into one entry; a line shorter than the mask leaves the later
        ' entries unchanged.
        For jj As Byte = 0 To Riga.Length - 1
            SomasED.SomasEd(jj) = Val(Riga(jj))
        Next

    End Sub
    ''' <summary>
    ''' Returns the title, "@", then "number*score|" for every draw in the chosen array, without the
    ''' AssegnaNumeroSorteioBenete check. Example: draw 100 with score 54 adds "100*54|".
    ''' </summary>
    Function CreaBoxEstatisticaSomasED() As String

        Dim Titolo As String = "Somas Esquerda/Direita"
        Dim StringEstatistica As String = ""

        Dim numeroS As Integer

        Dim SorteiosX As TipoSorteios()
        ' When EstatisticaJalraniaAttiva is set, the statistics come from SorteiosJalrania instead
        ' of Sorteios.
        If EstatisticaJalraniaAttiva = True Then SorteiosX = SorteiosJalrania Else SorteiosX = Sorteios

        For jj = 0 To SorteiosX.Length - 1

            Dim ValoreSX As Integer = 0
            Dim ValoreDX As Integer = 0
            Dim ValoreTot1 As Integer
            Dim ValoreDX1 As Integer
            Dim ValoreSX1 As Integer = 0
            Dim Totale As Integer
            For jjj = 0 To 7 'Colonna
                Dim valX As String = Format(SorteiosX(jj).Colonna(jjj), "0#")
                Dim SX As Byte = Val(valX(0))
                Dim DX As Byte = Val(valX(1))
                ValoreSX = ValoreSX + SX
                ValoreDX = ValoreDX + DX
            Next

            ValoreDX1 = ValoreDX - ValoreSX

            ValoreSX = 0
            ValoreDX = 0
            For jjj = 8 To SorteiosX(jj).Colonna.Length - 1 'Colonna
                Dim valX As String = Format(SorteiosX(jj).Colonna(jjj), "0#")
                Dim SX As Byte = Val(valX(0))
                Dim DX As Byte = Val(valX(1))
                ValoreSX = ValoreSX + SX
                ValoreDX = ValoreDX + DX
            Next
            ValoreSX1 = ValoreDX - ValoreSX
            Totale = ValoreDX1 + ValoreSX1

            ' Subtracting and then adding ElMin leaves Totale unchanged, so the score is what gets
            ' written; LabSomasED_Click compares Estatistica against Lab + ElMin in the same form.
            numeroS = Totale - SomasED.ElMin
            StringEstatistica += Format(SorteiosX(jj).Numero, "") & "*" & Format(numeroS + SomasED.ElMin, "") & "|"

        Next

        Return Titolo & "@" & StringEstatistica

    End Function
End Module
