' Builds and runs the two "repetições" filter panels: each possible repeat count gets a clickable
' box, and a Tomato box marks a count the user allows. The statistics walk the draws in order and
' count how many of the previous accepted draw's first eight numbers come back in the next one.
' Those counts fill the boxes, and a newest-first list of recent results goes into the arrow's
' AccessibleDescription. Clicks toggle the Repet flags, ControllaRepeticoes2G1_8 turns those flags
' into the Ativo switch, and the Elabora functions and VerificaFiltri then test a column against
' the reference draw with the same count. Disegna must run before the display methods, because
' they find their labels by the names it assigns.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region "Repetições 2Gruppi"

#Region "Gruppo 1_8"

    Public Sub DisegnaRepeticoes2G1_8()
        ' Positions are in layout units scaled by FW and FH. Each column advances wL + Nc = 37
        ' units, so column w starts at x = 1 + 37·w.
        Dim xI As Integer = 1
        Dim yI As Integer = 1
        Dim y As Integer
        Dim wL As Integer = 35
        Dim hL As Integer = 20
        Dim hSB As Integer = 25
        Dim Nc As Integer = 2

        ' Only the 1_8 group resets this flag before drawing; the 9_15 routine leaves it alone.
        Repeticoes2G.EstatisticaBaixada = False

        ' One column per Repet entry. The statistics later look up boxes 0 to 8, and those lookups
        ' find a label only if Repet has at least nine entries.
        For w As Byte = 0 To Repeticoes2G.Grupo1_8.Repet.Length - 1
            y = yI
            Dim lb As New Label
            lb.Text = w
            lb.TextAlign = ContentAlignment.MiddleCenter
            lb.Size = New Size(wL * FW, hL * FH)
            lb.Location = New Point(xI * FW, y * FH)
            PanelRepeticoes2G1_8.Controls.Add(lb)
            ' The clickable box starts 20 units down, which equals hL, so it sits directly under
            ' its caption.
            y = yI + 20
            Dim lba As New Label
            ' The index is kept as text in AccessibleName; the click and hover handlers read it
            ' back to learn which count the box stands for.
            lba.AccessibleName = Format(w, "")
            ' This name is the key that every later Controls lookup for this group depends on.
            lba.Name = "Lrepet2G1_8" & Format(w, "")
            lba.ImageAlign = ContentAlignment.MiddleCenter
            lba.TextAlign = ContentAlignment.MiddleCenter
            lba.BorderStyle = BorderStyle.FixedSingle
            lba.Location = New Point(xI * FW, y * FH)
            lba.Size = New Size(wL * FW, hSB * FH)
            AddHandler lba.Click, AddressOf LabRepet2G1_8_Click
            PanelRepeticoes2G1_8.Controls.Add(lba)
            xI += wL + Nc
        Next

        Dim pb As New PictureBox
        pb.Name = "FrecciaRep2G1_8"
        pb.Image = My.Resources.freccia
        pb.Size = New Size(wL * FW, 16 * FH)
        pb.SizeMode = PictureBoxSizeMode.CenterImage
        pb.BorderStyle = BorderStyle.None
        pb.Cursor = Cursors.Hand
        ' After the loop xI is one column past the last box and y is the box row. The arrow
        ' therefore starts hidden to the right of the row, 3 units below the boxes, until the
        ' statistics move it under the latest count.
        pb.Location = New Point(xI * FW, (y + hSB + 3) * FH)
        AddHandler pb.Click, AddressOf Pb_Click
        pb.Visible = False
        PanelRepeticoes2G1_8.Controls.Add(pb)

        ' Colours come from the flags first; the counts and the arrow are filled afterwards.
        AssegnaRepeticoes2G1_8()
        AssegnaValoriRepeticoes2G1_8()

    End Sub

    Public Sub AssegnaValoriRepeticoes2G1_8_Jalrania()

        ' With no draw list loaded, the whole panel is left untouched.
        If Not IsNothing(SorteiosJalrania) Then
            Dim SSTT As String = "Repetições dos ultimos " & UltimosConc & " concursos." & ControlChars.NewLine & ControlChars.NewLine
            Dim TTS As String = ""
            ' Nine slots, 0 to 8, because at most eight numbers are compared per draw.
            Dim Rip(8) As Integer
            Dim Qg As Byte
            Try
                ' Clears the previous counts and the red highlight; a missing label is reported
                ' and the method carries on.
                For w As Byte = 0 To Rip.Length - 1
                    Dim lb As New Label
                    lb = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(w, "")), Label)
                    lb.Text = ""
                    lb.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            ' NumR holds the 15 numbers of the last accepted draw. It starts from draw 0, which
            ' serves only as a baseline and is never counted itself.
            Dim NumR(14) As Byte
            Try

                For w As Byte = 0 To NumR.Length - 1
                    NumR(w) = SorteiosJalrania(0).Colonna(w)
                Next

                For w As Integer = 1 To SorteiosJalrania.Length - 1
                    ' Draws rejected here are skipped completely and do not replace NumR, so the
                    ' next accepted draw is compared with the last accepted one, not with its
                    ' immediate neighbour.
                    If AssegnaNumeroSorteioBenete(SorteiosJalrania(w).Numero) Then
                        Qg = 0
                        ' Example: if NumR(0..7) is 1,2,3,5,7,8,10,11 and the current draw
                        ' contains 2, 3, 7 and 11 of them, Qg = 4 and Rip(4) goes up by one.
                        For x As Byte = 0 To 7
                            Dim rg As Byte = NumR(x)
                            If (Array.IndexOf(SorteiosJalrania(w).Colonna, rg) <> -1) Then
                                Qg += 1
                            End If
                        Next
                        'Aggiorna
                        For x As Byte = 0 To NumR.Length - 1
                            ' The baseline must be replaced only after the count, otherwise the
                            ' draw would be compared with itself.
                            NumR(x) = SorteiosJalrania(w).Colonna(x)
                        Next

                        Rip(Qg) += 1

                        ' True for the last UltimosConc indexes. Example: Length 100 and
                        ' UltimosConc 10 give w from 90 to 99.
                        If w + UltimosConc >= SorteiosJalrania.Length Then
                            ' Entries are separated by "|": the draw number is padded to 4
                            ' characters and the count to 2.
                            TTS &= Format(SorteiosJalrania(w).Numero, "").PadLeft(4, " ") & " -   " & Format(Qg, "").PadLeft(2, " ") & "|"
                        End If
                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Dim strArr() As String = TTS.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
            ' The list is built oldest first, so walking it backwards puts the newest draw at the
            ' top of the description.
            For n As Integer = strArr.Length - 1 To 0 Step -1 'ordine Decrescente
                SSTT &= strArr(n) & ControlChars.NewLine
            Next

            Dim PbF As New PictureBox
            PbF = CType(PanelRepeticoes2G1_8.Controls("FrecciaRep2G1_8"), PictureBox)
            PbF.AccessibleDescription = SSTT
            PbF.Visible = True
            Dim lbTmp As New Label
            ' Qg still holds the count of the last accepted draw (0 if none was accepted), so that
            ' box turns red and the arrow moves beneath it.
            lbTmp = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(Qg, "")), Label)
            lbTmp.ForeColor = Color.Red
            PbF.Location = New Point(lbTmp.Location.X, PbF.Location.Y)

            Try
                For w As Byte = 0 To Rip.Length - 1
                    Dim lb As New Label
                    ' Name lookup in a ControlCollection ignores case, so the lowercase "g" finds
                    ' the same label.
                    lb = CType(PanelRepeticoes2G1_8.Controls("Lrepet2g1_8" & Format(w, "")), Label)
                    ' The text must be set before the tooltip call, because
                    ' ScriveToolTipTextRepeticoes2G1_8 reads the count back from this label.
                    lb.Text = Rip(w)
                    lb.AccessibleDescription = ScriveToolTipTextRepeticoes2G1_8(w)
                    AddHandler lb.MouseEnter, AddressOf MouseSopraLabelRepeticoes2G1_8_MouseEnter
                    AddHandler lb.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes2G1_8_MouseLeave
                Next

            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

            ' The example link is enabled only after the statistics have been filled in.
            LLexemploRepeticoes2G.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same counting as the _Jalrania version, but over Sorteios. DoEvents lets the wait form paint
    ''' before the loop.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoes2G1_8()

        If Not IsNothing(Sorteios) Then
            FormAguardar.Show()

            Application.DoEvents()
            Dim SSTT As String = "Repetições dos ultimos " & UltimosConc & " concursos." & ControlChars.NewLine & ControlChars.NewLine
            Dim TTS As String = ""
            Dim Rip(8) As Integer
            Dim Qg As Byte
            Try
                For w As Byte = 0 To Rip.Length - 1
                    Dim lb As New Label
                    lb = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(w, "")), Label)
                    lb.Text = ""
                    lb.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            Dim NumR(14) As Byte
            Try

                For w As Byte = 0 To NumR.Length - 1
                    NumR(w) = Sorteios(0).Colonna(w)
                Next

                For w As Integer = 1 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(w).Numero) Then
                        Qg = 0
                        For x As Byte = 0 To 7
                            Dim rg As Byte = NumR(x)
                            If (Array.IndexOf(Sorteios(w).Colonna, rg) <> -1) Then
                                Qg += 1
                            End If
                        Next
                        'Aggiorna
                        For x As Byte = 0 To NumR.Length - 1
                            NumR(x) = Sorteios(w).Colonna(x)
                        Next

                        ' Qg can never exceed 8, because only NumR(0..7) are tested, so it always
                        ' falls inside Rip.
                        Rip(Qg) += 1

                        If w + UltimosConc >= Sorteios.Length Then
                            TTS &= Format(Sorteios(w).Numero, "").PadLeft(4, " ") & " -   " & Format(Qg, "").PadLeft(2, " ") & "|"
                        End If
                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Dim strArr() As String = TTS.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
            For n As Integer = strArr.Length - 1 To 0 Step -1 'ordine Decrescente
                SSTT &= strArr(n) & ControlChars.NewLine
            Next

            Dim PbF As New PictureBox
            PbF = CType(PanelRepeticoes2G1_8.Controls("FrecciaRep2G1_8"), PictureBox)
            PbF.AccessibleDescription = SSTT
            PbF.Visible = True
            Dim lbTmp As New Label
            ' As in the _Jalrania version, the box for the most recent count is marked and the
            ' arrow follows it.
            lbTmp = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(Qg, "")), Label)
            lbTmp.ForeColor = Color.Red
            PbF.Location = New Point(lbTmp.Location.X, PbF.Location.Y)

            Try
                For w As Byte = 0 To Rip.Length - 1
                    Dim lb As New Label
                    lb = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(w, "")), Label)
                    lb.Text = Rip(w)
                    lb.AccessibleDescription = ScriveToolTipTextRepeticoes2G1_8(w)
                    AddHandler lb.MouseEnter, AddressOf MouseSopraLabelRepeticoes2G1_8_MouseEnter
                    AddHandler lb.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes2G1_8_MouseLeave
                Next

            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

            LLexemploRepeticoes2G.Enabled = True

        End If
    End Sub
    Public Sub MouseEsceDaLabelRepeticoes2G1_8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clears the shared description label as the pointer leaves a box.
        LabelDescrizioneRepeticoes2G.Text = ""
    End Sub
    Public Sub MouseSopraLabelRepeticoes2G1_8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Converts the index stored in Disegna back from text to learn which box is under the
            ' pointer.
            Dim x As Byte = Val(sender.AccessibleName)

            Dim lb As New Label
            lb = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(x, "")), Label)

            ' A blank box means the statistics have not been filled yet, so no description is
            ' shown.
            If Trim(lb.Text) <> "" Then
                LabelDescrizioneRepeticoes2G.Text = lb.AccessibleDescription
            Else
                LabelDescrizioneRepeticoes2G.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a Portuguese sentence for box x from the count shown in that label.
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoes2G1_8(ByVal x As Byte) As String

        Dim lb As New Label
        lb = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(x, "")), Label)
        Dim NumDirep As Integer = 0
        ' If the label is blank, it is set to "0" as a side effect and the count is taken as 0.
        If Trim(lb.Text) <> "" Then
            NumDirep = Val(lb.Text)
        Else
            lb.Text = 0
        End If
        Dim SC, RIP, REP As String
        ' "concurso" is singular only when the count is exactly 1.
        If NumDirep = 1 Then
            SC = "concurso"
        Else
            SC = "concursos"
        End If
        ' The number wording is singular only when x = 1, so box 0 reads "números repetidos".
        If x = 1 Then
            RIP = " número"
            REP = " repetido"
        Else
            RIP = " números"
            REP = " repetidos"
        End If
        ' Example: x = 3 with label text "5" gives "   Em 5 concursos teve 3 números repetidos".
        ScriveToolTipTextRepeticoes2G1_8 = "   Em " & NumDirep & " " & SC & " teve " & x & RIP & REP

    End Function

    Public Sub AssegnaRepeticoes2G1_8()
        For w As Byte = 0 To Repeticoes2G.Grupo1_8.Repet.Length - 1
            Dim lb As New Label
            lb = CType(PanelRepeticoes2G1_8.Controls("Lrepet2G1_8" & Format(w, "")), Label)
            ' Any positive flag counts as selected (Tomato); zero is unselected (Bisque).
            If Repeticoes2G.Grupo1_8.Repet(w) > 0 Then
                lb.BackColor = Color.Tomato
            Else
                lb.BackColor = Color.Bisque
            End If

            lb.Cursor = Cursors.Hand
        Next
    End Sub
    Public Sub LabRepet2G1_8_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' sender is late-bound, and its AccessibleName text is converted to a Byte index.
        Dim num As Byte = sender.AccessibleName
        ' The click only switches between 0 and 1, which keeps each flag a single digit in the
        ' saved file.
        If Repeticoes2G.Grupo1_8.Repet(num) > 0 Then
            Repeticoes2G.Grupo1_8.Repet(num) = 0
            sender.BackColor = Color.Bisque
        Else
            Repeticoes2G.Grupo1_8.Repet(num) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
        ' Runs after the flag change so the group's active state is rechecked with the new value.
        M_ControllaRepeticoes2G()
    End Sub
    Public Function ControllaRepeticoes2G1_8() As Boolean
        Dim rit As Boolean = False
        ' Reset first so that clearing every box turns the filter off; Ativo ends True only if at
        ' least one flag is positive.
        Repeticoes2G.Grupo1_8.Ativo = False
        For w As Byte = 0 To Repeticoes2G.Grupo1_8.Repet.Length - 1
            If Repeticoes2G.Grupo1_8.Repet(w) > 0 Then
                Repeticoes2G.Grupo1_8.Ativo = True
                rit = True
            End If
        Next
        ControllaRepeticoes2G1_8 = rit
    End Function
    Public Function ElaboraRepeticoes2G1_8(ByVal Col2() As Byte) As Boolean
        ' Defaults to True, so a column passes when the group is inactive or there are no draws.
        ElaboraRepeticoes2G1_8 = True
        If Repeticoes2G.Grupo1_8.Ativo And Not IsNothing(Sorteios) Then
            'Verifica e ritorna un valore finale
            Dim NumD As Byte = 0
            For y As Byte = 0 To 7
                ' The reference number is used as position + 1, so draw number N must sit at
                ' Sorteios(N - 1).
                Dim S As Byte = Sorteios(SorteioDeReferenciaRep2G - 1).Colonna(y)
                If (Array.IndexOf(Col2, S) <> -1) Then
                    NumD += 1
                End If
            Next
            ' Example: if 5 of the reference draw's first eight numbers appear in Col2 and
            ' Repet(5) is 0, the column is rejected.
            If Repeticoes2G.Grupo1_8.Repet(NumD) = 0 Then
                ElaboraRepeticoes2G1_8 = False
            End If
        End If
    End Function
    Public Function ElaboraRepeticoes2G1_8_2(ByVal Col2() As Byte) As Boolean
        ElaboraRepeticoes2G1_8_2 = True
        If Repeticoes2G.Grupo1_8.Ativo And Not IsNothing(Sorteios) Then
            'Verifica e ritorna un valore finale
            Dim NumD As Byte = 0
            ' The direction is reversed here: the first eight entries of Col2 are searched in the
            ' reference draw's full column, so Col2 needs at least eight entries.
            For y As Byte = 0 To 7
                Dim S As Byte = Col2(y)
                If (Array.IndexOf(Sorteios(SorteioDeReferenciaRep2G - 1).Colonna, S) <> -1) Then
                    NumD += 1
                End If
            Next
            If Repeticoes2G.Grupo1_8.Repet(NumD) = 0 Then
                ElaboraRepeticoes2G1_8_2 = False
            End If
        End If
    End Function
    Public Sub SalvaRepeticoe2G1_8(ByVal SW As IO.StreamWriter)
        Dim ss As String = ""
        For w As Byte = 0 To Repeticoes2G.Grupo1_8.Repet.Length - 1
            ' Each flag adds one character, and CaricaRepeticoes2G1_8 reads back exactly one digit
            ' per character.
            ss &= Format(Repeticoes2G.Grupo1_8.Repet(w), "")
        Next
        ' This line order (header, reference number, flags) must match what CaricaRepeticoes2G1_8
        ' reads.
        SW.WriteLine("Repetições2G1_8")
        SW.WriteLine(SorteioDeReferenciaRep2G)
        SW.WriteLine(ss)
    End Sub
    Public Sub CaricaRepeticoes2G1_8(ByVal SR As IO.StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)

        ' Files from version 39 on carry the three saved lines. The header is only logged into SS1
        ' and is not checked.
        If VerFile >= 39 Then
            Dim linea As String = SR.ReadLine
            SS1 &= AdicionaSS1(linea)
            SorteioDeReferenciaRep2G = Val(SR.ReadLine)
            SS1 &= AdicionaSS1(SorteioDeReferenciaRep2G)
            linea = SR.ReadLine
            SS1 &= AdicionaSS1(linea)
            ' The flag string must be no longer than Repet; each character becomes one flag value.
            For w As Byte = 0 To linea.Length - 1
                Repeticoes2G.Grupo1_8.Repet(w) = Val(linea(w))
            Next
        Else 'original
            ' Older files have no saved data, so the reference falls back to the latest draw
            ' number (0 with no draws) and all flags are cleared.
            If Not IsNothing(Sorteios) Then
                SorteioDeReferenciaRep2G = Sorteios(Sorteios.Length - 1).Numero
            Else
                SorteioDeReferenciaRep2G = 0
            End If

            AzzeraRepeticoes2G1_8()

        End If
        ' Both branches end by refreshing the reference control and repainting the boxes from the
        ' flags just loaded.
        AssegnaNUDsorteioDeReferenciaRepeticoes2G()
        AssegnaRepeticoes2G1_8()

    End Sub

    Public Sub AzzeraRepeticoes2G1_8()
        For w As Byte = 0 To Repeticoes2G.Grupo1_8.Repet.Length - 1
            Repeticoes2G.Grupo1_8.Repet(w) = 0
        Next
    End Sub

    Public Function VerificaFiltriRepeticoes2G1_8(ByVal ConcN As Integer, ByVal ColSorteio() As Byte) As String
        Dim SS As String = ""
        If Repeticoes2G.Grupo1_8.Ativo And Not IsNothing(Sorteios) Then
            ' Only draws after the reference are checked; an equal or earlier draw produces a
            ' notice instead of a test.
            If ConcN = SorteioDeReferenciaRep2G Then
                SS &= "Repetiçoes2G: O concurso que está sendo verificado é igual ao concurso de referência" & ControlChars.NewLine
            ElseIf ConcN < SorteioDeReferenciaRep2G Then
                SS &= "Repetiçoes2G: O concurso que está sendo verificado é menor do concurso de referência" & ControlChars.NewLine
            Else

                Dim NumD As Byte = 0
                For y As Byte = 0 To 7
                    Dim S As Byte = Sorteios(SorteioDeReferenciaRep2G - 1).Colonna(y)
                    If (Array.IndexOf(ColSorteio, S) <> -1) Then
                        NumD += 1
                    End If
                Next
                ' A message is added only when the drawn count is not allowed. An empty return
                ' means the draw passed or the filter is off.
                If Repeticoes2G.Grupo1_8.Repet(NumD) = 0 Then
                    SS &= "Repetiçoes2G - Grupo de 1 a 8: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Repeticoes2G.Grupo1_8.Repet) & " - No Sorteio saiu " & Format(NumD, "") & ControlChars.NewLine
                End If
            End If
        End If
        VerificaFiltriRepeticoes2G1_8 = SS
    End Function

#End Region

#Region "Gruppo 9_15"

    ''' <summary>
    ''' Same layout as the 1_8 group, but with names prefixed "Lrepet2G9_15" and "FrecciaRep2G9_15".
    ''' Unlike the 1_8 routine, it does not reset EstatisticaBaixada.
    ''' </summary>
    Public Sub DisegnaRepeticoes2G9_15()
        Dim xI As Integer = 1
        Dim yI As Integer = 1
        Dim y As Integer
        Dim wL As Integer = 35
        Dim hL As Integer = 20
        Dim hSB As Integer = 25
        Dim Nc As Integer = 2

        For w As Byte = 0 To Repeticoes2G.Grupo9_15.Repet.Length - 1
            y = yI
            Dim lb As New Label
            lb.Text = w
            lb.TextAlign = ContentAlignment.MiddleCenter
            lb.Size = New Size(wL * FW, hL * FH)
            lb.Location = New Point(xI * FW, y * FH)
            PanelRepeticoes2G9_15.Controls.Add(lb)
            y = yI + 20
            Dim lba As New Label
            lba.AccessibleName = Format(w, "")
            lba.Name = "Lrepet2G9_15" & Format(w, "")
            lba.ImageAlign = ContentAlignment.MiddleCenter
            lba.TextAlign = ContentAlignment.MiddleCenter
            lba.BorderStyle = BorderStyle.FixedSingle
            lba.Location = New Point(xI * FW, y * FH)
            lba.Size = New Size(wL * FW, hSB * FH)
            AddHandler lba.Click, AddressOf LabRepet2G9_15_Click
            PanelRepeticoes2G9_15.Controls.Add(lba)
            xI += wL + Nc
        Next

        Dim pb As New PictureBox
        pb.Name = "FrecciaRep2G9_15"
        pb.Image = My.Resources.freccia
        pb.Size = New Size(wL * FW, 16 * FH)
        pb.SizeMode = PictureBoxSizeMode.CenterImage
        pb.BorderStyle = BorderStyle.None
        pb.Cursor = Cursors.Hand
        pb.Location = New Point(xI * FW, (y + hSB + 3) * FH)
        AddHandler pb.Click, AddressOf Pb_Click
        pb.Visible = False
        PanelRepeticoes2G9_15.Controls.Add(pb)

        AssegnaRepeticoes2G9_15()
        AssegnaValoriRepeticoes2G9_15()

    End Sub

#End Region

#End Region

End Class
