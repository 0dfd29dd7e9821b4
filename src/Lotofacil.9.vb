' Checks a draw against the combined condition groups and builds the on-screen editor for the
' affinity groups on the Afinidade tab. VerificaFiltriCombinadas reads the GruppoCondB array and
' returns a text report of every active group whose hit count the draw does not allow.
' DisegnaGruppiCondizionamentoAf rebuilds PanelCondizionamentoAf with two hidden group boxes. Each
' box holds a 25-number grid, a 0 to 14 quantity row, a base-number selector and two contest
' spinners, all wired to click and value handlers of this class. NascondiFiltroAfinidade lays a
' grey panel over the whole tab. Positions and sizes are multiplied by FW and FH throughout.
Partial Public Class Lotofacil
    Inherits Form

    ''' <summary>
    ''' Each number label and quantity box copies this colour as it is created, so changing the
    ''' field later does not recolour labels already built.
    ''' </summary>
    Private CorFundoNonAttivoAf As Color
    ''' <summary>
    ''' The same Font instance is assigned to the number labels, the quantity header labels and the
    ''' quantity boxes, rather than one font per label.
    ''' </summary>
    Private FontFiltriAf As Font


    '######################################--Afinidade--##################################################################

    Public Function VerificaFiltriCombinadas(ColSorteio() As Byte) As String
        ' Returns one line for each failing active group, or an empty string when none fail or
        ' GruppoCondB is Nothing; ColSorteio holds the drawn numbers as 1-based Byte values.
        Dim FiltroConfermato As String = ""

        If IsNothing(GruppoCondB) = False Then

            For x As Integer = 0 To GruppoCondB.Length - 1

                If GruppoCondB(x).Attivo Then
                    Dim CountDez As Byte = 0

                    ' NumeriPresenti is zero-indexed, so a positive flag at index d means number
                    ' d+1 must be present; each such number found in ColSorteio adds one to the
                    ' count.
                    For d As Byte = 0 To GruppoCondB(x).NumeriPresenti.Length - 1
                        If GruppoCondB(x).NumeriPresenti(d) > 0 Then
                            Dim n As Byte = d + 1
                            If Array.IndexOf(ColSorteio, n) <> -1 Then
                                CountDez += 1
                            End If
                        End If
                    Next

                    ' NumeriAssenti uses the same indexing, but here a hit is a flagged number
                    ' missing from the draw; both lists feed the one shared count.
                    For d As Byte = 0 To GruppoCondB(x).NumeriAssenti.Length - 1
                        If GruppoCondB(x).NumeriAssenti(d) > 0 Then
                            Dim n As Byte = d + 1
                            If Array.IndexOf(ColSorteio, n) = -1 Then
                                CountDez += 1
                            End If
                        End If
                    Next

                    ' Quantita is indexed by the combined count, and a zero entry means that count
                    ' is not allowed. Example: presence flags on 1, 2 and 3, an absence flag on
                    ' 25, and a draw holding 1 and 3 but not 25 give CountDez = 2 + 1 = 3; if
                    ' Quantita(3) is 0, the group is reported.
                    If GruppoCondB(x).Quantita(CountDez) = 0 Then
                        ' Groups are numbered from 1 in the message, and Format with an empty
                        ' pattern writes the count as a plain number.
                        FiltroConfermato &= "Combinadas: Grupo " & x + 1 & " - Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(GruppoCondB(x).Quantita) & " - No Sorteio saiu " & Format(CountDez, "") & vbNewLine
                    End If
                End If
            Next


        End If

        Return FiltroConfermato

    End Function


    ''' <summary>
    ''' Covers the Afinidade tab with a grey panel inset 5 units on every side, so the tab's own
    ''' controls are hidden behind it.
    ''' </summary>
    Public Sub NascondiFiltroAfinidade()
        Dim pan As Panel = New Panel
        ' The fixed name is what the lookup two lines below uses to find the panel again.
        pan.Name = "PanNas"
        pan.Size = New Size((TabPageAfinidade.Width - 10) * FW, (TabPageAfinidade.Height - 10) * FH)
        pan.Location = New Point(5 * FW, 5 * FH)
        pan.BackColor = Color.Gainsboro
        TabPageAfinidade.Controls.Add(pan)
        ' A control added to a Controls collection starts at the back of the z-order, so without
        ' BringToFront the panel would sit behind the tab's existing controls.
        TabPageAfinidade.Controls.Item("PanNas").BringToFront()
    End Sub

    Public Sub DisegnaGruppiCondizionamentoAf()
        ' The caller's method name is captured up front so an error report can show which method
        ' asked for the redraw.
        Dim NomeSubChiamante As String = New StackTrace().GetFrame(1).GetMethod.Name

        ' CorFundoNonAttivoAf and FontFiltriAf are copied into each label at creation, so they
        ' must already hold their values before the loop below runs.
        AssegnaColoriFondoAf()

        ' Clearing first keeps a redraw from leaving the old group boxes next to new ones that
        ' carry the same names.
        PanelCondizionamentoAf.Controls.Clear()

        Dim LarghezzaPanel As Integer = PanelCondizionamentoAf.Width - 15
        Dim Height As Integer = 165
        Dim sy As Integer = 5
        Dim sx As Integer = 5

        Dim s As Integer
        Dim wl As Integer = 25
        Dim hlGt As Integer = 20
        Dim Delta As Integer = 2
        Dim wlGtUp As Integer = 30
        Dim hlPb As Integer = 20
        Dim spaPb As Integer = 2
        Dim CounterDezAf As Byte
        ' er records the last step reached, as the group index plus a step code such as 1.8.2. It
        ' is sent with any error report.
        Dim er As String = ""
        Dim LarghLimpElimBox As Integer = 145
        Dim TopLimpElimBox As Integer = 37
        Dim LeftDelBox As Integer = 15
        Dim LeftLb As Integer = 10
        Dim TopLb As Integer = 18

        Dim LeftNumBaseEprezenti As Integer = 90
        Dim TopQuantAf As Integer = 105

        Dim LeftNumBase As Integer = 470 'colonna Numero base
        Dim TopncFrase As Integer = 15 'riga "Numero base"
        Dim ltBox As Integer = 70 'larghezza Boximmagine
        Dim htBox As Integer = 20 'altezza Boximmagine

        Dim LeftConcIniz As Integer = 250 ' posizione colonna Concorso inizio
        Dim LeftConcFin As Integer = 430 ' posizione colonna Concorso fine
        Dim TopConc As Integer = 60 'riga Concorso
        Dim wlNud As Integer = 55 'larghezza Udn

        Try
            ' There are exactly two groups. sy starts at 5 and grows by 175, so the boxes sit at 5
            ' and 180, leaving a 10-unit gap below each 165-unit box.
            For i As Integer = 0 To 1
                er = i & ".1"
                s = 5

                'Disegna i contenitori
                Dim GrBoxGr As GroupBox = New GroupBox
                GrBoxGr.Name = "boxAf" & Format(i, "")
                ' The group index is kept as text in AccessibleName; the two action links, the
                ' base-number box and both spinners carry the same index.
                GrBoxGr.AccessibleName = Format(i, "")

                GrBoxGr.Location = New Point(5 * FW, sy * FH)
                GrBoxGr.Size = New Size(LarghezzaPanel * FW, Height * FH)
                GrBoxGr.AutoSize = False
                'nome sotto
                er = i & ".2"
                Dim LimpOrdAf As Label = New Label
                LimpOrdAf.Text = "Limpar"
                LimpOrdAf.BackColor = Color.Transparent
                LimpOrdAf.Font = New Font("arial", 8.25 * FW, FontStyle.Underline, GraphicsUnit.Point)
                LimpOrdAf.ForeColor = Color.Blue
                LimpOrdAf.Cursor = Cursors.Hand
                AddHandler LimpOrdAf.Click, AddressOf LimparAf_Click
                LimpOrdAf.Name = "LimparAf" & Format(i, "")
                LimpOrdAf.Location = New Point(LarghLimpElimBox * FW, TopLimpElimBox * FH)
                LimpOrdAf.AccessibleName = i
                LimpOrdAf.AutoSize = True
                er = i & ".3"
                GrBoxGr.Controls.Add(LimpOrdAf)
                'nome sotto
                er = i & ".4"
                Dim DelOrdAf As Label = New Label
                DelOrdAf.Text = "Excluir grupo"
                DelOrdAf.BackColor = Color.Transparent
                DelOrdAf.Font = New Font("arial", 8.25 * FW, FontStyle.Underline, GraphicsUnit.Point)
                DelOrdAf.ForeColor = Color.Blue
                DelOrdAf.Cursor = Cursors.Hand
                AddHandler DelOrdAf.Click, AddressOf DeleteBoxAf_Click
                DelOrdAf.Name = "DelAf" & Format(i, "")
                ' The delete link is placed from the box's already scaled width, 80 units in from
                ' the right edge. LeftDelBox is used here as the vertical position.
                DelOrdAf.Location = New Point(GrBoxGr.Width - 80 * FW, LeftDelBox * FH)
                DelOrdAf.AccessibleName = i
                DelOrdAf.AutoSize = True
                er = i & ".5"
                GrBoxGr.Controls.Add(DelOrdAf)

                er = i & ".6"
                Dim lb As New Label With {
                    .BackColor = Color.Transparent,
                    .AutoSize = True,
                    .Height = 16,
                    .Text = "Selecionar as dezenas que tem que comparecer junto à dezena base"
                }

                lb.Location = New Point(LeftLb * FW, TopLb * FH)

                er = i & ".7"
                GrBoxGr.Controls.Add(lb)

                'Disegna le etichette dei numeri
                er = i & ".8"
                CounterDezAf = 0
                s = 10
                Dim stLabTop As Integer = 37

                ' Builds a 5 by 5 grid. Columns step 27 units (wl + Delta) from x = 10, giving 10,
                ' 37, 64, 91, 118. Rows step 22 from y = 37, giving 37, 59, 81, 103, 125.
                For riga As Byte = 0 To 4

                    For col As Byte = 0 To 4

                        er = i & ".8.1"
                        Dim LabCondAf As New Label

                        LabCondAf.AccessibleName = Format(CounterDezAf, "")
                        LabCondAf.BackColor = CorFundoNonAttivoAf
                        LabCondAf.Cursor = Cursors.Default

                        er = i & ".8.2"
                        LabCondAf.Font = FontFiltriAf
                        LabCondAf.BorderStyle = BorderStyle.FixedSingle
                        ' CounterDezAf runs 0 to 24, so the name and AccessibleName hold the
                        ' zero-based index while the text shows 1 to 25. Names such as LcondAf0
                        ' repeat in both group boxes, so they are unique only inside one box and
                        ' must be looked up through that box's Controls.
                        LabCondAf.Name = "LcondAf" & Format(CounterDezAf, "")
                        LabCondAf.Text = CounterDezAf + 1
                        LabCondAf.TextAlign = ContentAlignment.MiddleCenter
                        LabCondAf.Location = New Point(s * FW, stLabTop * FH)
                        LabCondAf.Size = New Size(wl * FW, hlGt * FH)

                        er = i & ".8.3"
                        AddHandler LabCondAf.Click, AddressOf LabCondAf_Click
                        GrBoxGr.Controls.Add(LabCondAf)

                        er = i & ".8.4"

                        s = s + (wl + Delta)

                        CounterDezAf += 1
                    Next

                    s = 10
                    stLabTop = stLabTop + (hlGt + Delta)

                Next

                'Disegna la quantità dei filtri da rispettare---------------------------------------------

                er = i & ".9"
                s = 170
                ' The row loop left stLabTop one row past the grid, at 147. Stepping back 22
                ' returns it to 125, the top of the last row, and the arrow below is placed from
                ' that value.
                stLabTop = stLabTop - hlGt - Delta

                Dim lbcf As New Label With {
                    .BackColor = Color.Transparent,
                    .AutoSize = True,
                    .Height = 16,
                    .Text = "Escolher a quantidade de dezenas que tem que comparecer junto à dezena base"
                }
                ' LeftNumBaseEprezenti (90) is used as the vertical position of this caption.
                lbcf.Location = New Point(s * FW, LeftNumBaseEprezenti * FH)
                er = i & ".10"
                GrBoxGr.Controls.Add(lbcf)

                er = i & ".11"

                'disegno le Freccie
                Dim prgb As New PictureBox
                prgb.Name = "FrAf" & i
                prgb.Image = My.Resources.freccia
                prgb.Size = New Size(wlGtUp * FW, 16 * FH)
                prgb.SizeMode = PictureBoxSizeMode.CenterImage
                prgb.BorderStyle = BorderStyle.None
                prgb.Cursor = Cursors.Hand
                ' The arrow's top is 125 + 20 + 3 = 148, and its left is 170, the first quantity
                ' column. It starts hidden.
                prgb.Location = New Point(s * FW, (stLabTop + hlPb + 3) * FH)
                AddHandler prgb.Click, AddressOf Pb_Click
                prgb.Visible = False
                GrBoxGr.Controls.Add(prgb)

                ' Fifteen columns for counts 0 to 14, each 30 wide with a 2-unit gap, so their
                ' lefts run 170, 202, … up to 618. Each column has a header showing the count at y
                ' = 105 and, 16 units lower, an empty clickable box whose AccessibleName holds the
                ' same count.
                For x As Byte = 0 To 14

                    Dim nLab As New Label With {
                    .Name = "LtAf" & Format(x, ""),
                    .Text = Format(x, ""),
                    .Location = New Point(s * FW, TopQuantAf * FH),
                    .Size = New Size(wlGtUp * FW, 16 * FH),
                    .AutoSize = False,
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .Font = FontFiltriAf
                }

                    GrBoxGr.Controls.Add(nLab)


                    Dim LabQuantAf As New Label
                    LabQuantAf.AccessibleName = Format(x, "")

                    er = i & ".11.1"
                    LabQuantAf.BackColor = CorFundoNonAttivoAf
                    LabQuantAf.Cursor = Cursors.Default
                    er = i & ".11.2"
                    LabQuantAf.Font = New Font("Arial", 8 * FW, FontStyle.Regular, GraphicsUnit.Pixel)
                    LabQuantAf.Font = FontFiltriAf
                    LabQuantAf.BorderStyle = BorderStyle.FixedSingle
                    LabQuantAf.Name = "LquantAf" & Format(x, "")

                    LabQuantAf.TextAlign = ContentAlignment.MiddleCenter

                    LabQuantAf.Location = New Point(s * FW, (TopQuantAf + 16) * FH)
                    LabQuantAf.Size = New Size(wlGtUp * FW, hlPb * FH)


                    er = i & ".11.3"
                    AddHandler LabQuantAf.Click, AddressOf LabQuantAf_Click
                    AddHandler LabQuantAf.MouseEnter, AddressOf LabQuantAfi_MouseEnter
                    AddHandler LabQuantAf.MouseLeave, AddressOf LabQuantAfi_MouseLeave


                    GrBoxGr.Controls.Add(LabQuantAf)
                    er = i & ".11.4"

                    s = s + (wlGtUp + spaPb)
                Next

                er = i & ".12"

                'Numero base-----------------------------------------------------------
                Dim NumBaseFrase As New Label()

                NumBaseFrase.Text = "Dezena base"

                ' The caption sits 80 units left of the base-number box and 3 units lower, so it
                ' lines up with the box's text.
                NumBaseFrase.Location = New Point((LeftNumBase - 80) * FW, (TopncFrase + 3) * FH)
                NumBaseFrase.AutoSize = True
                NumBaseFrase.Font = New Font("arial", 8.25)
                GrBoxGr.Controls.Add(NumBaseFrase)


                Dim BoBa As New Label()
                BoBa.Text = "Selecionar"
                BoBa.TextAlign = ContentAlignment.MiddleCenter

                BoBa.Name = "Ldb" & i
                ' The name Ldb plus the index and the AccessibleName let a click on this selector
                ' be tied back to group i.
                BoBa.AccessibleName = i
                BoBa.Size = New Size(ltBox * FW, htBox * FH)
                BoBa.AutoSize = False
                BoBa.Location = New Point(LeftNumBase * FW, TopncFrase * FH)

                BoBa.Cursor = Cursors.Hand
                BoBa.ForeColor = Color.WhiteSmoke
                BoBa.BackColor = Color.Tomato
                BoBa.BorderStyle = BorderStyle.FixedSingle
                AddHandler BoBa.Click, AddressOf BoxDezenaBase_Click
                GrBoxGr.Controls.Add(BoBa)
                '------------------------------------------------------------------------------------------
                'Concorso
                Dim FraseConc As New Label()
                FraseConc.Text = "Concurso inicio"
                FraseConc.Location = New Point((LeftConcIniz - 85) * FW, (TopConc + 3) * FH)
                FraseConc.AutoSize = True

                FraseConc.Font = New Font("arial", 8.25)
                GrBoxGr.Controls.Add(FraseConc)
                '---------NumericUpDown inizio concorso---------------
                Dim Nud As New NumericUpDown
                Nud.Name = "NUDiAf" & Format(i, "")
                Nud.AccessibleName = i
                Nud.Minimum = 0
                ' With Minimum, Maximum and Value all 0, the spinner is pinned at 0 until its
                ' range is widened; the end spinner below starts the same way.
                Nud.Maximum = 0
                Nud.Value = 0
                Nud.Location = New Point(LeftConcIniz * FW, TopConc * FH)

                ' The default height is read before resizing, so only the width comes from wlNud
                ' and the height is that default multiplied by FH.
                Dim hh As Integer = Nud.Height
                Nud.Size = New Size(wlNud * FW, hh * FH)

                AddHandler Nud.ValueChanged, AddressOf NUDinizio_ValueChanged

                GrBoxGr.Controls.Add(Nud)

                '---------NumericUpDown fine concorso---------------
                '------------------------------------------------------------------------------------------
                'Concorso
                Dim FraseFine As New Label()
                FraseFine.Text = "Concurso fim"
                FraseFine.Location = New Point((LeftConcFin - 75) * FW, (TopConc + 3) * FH)
                FraseFine.AutoSize = True

                FraseFine.Font = New Font("arial", 8.25)
                GrBoxGr.Controls.Add(FraseFine)


                Dim Nud1 As New NumericUpDown
                Nud1.Name = "NUDfAf" & Format(i, "")
                Nud1.AccessibleName = i
                Nud1.Minimum = 0
                Nud1.Maximum = 0
                Nud1.Value = 0
                Nud1.Location = New Point(LeftConcFin * FW, TopConc * FH)

                hh = Nud1.Height
                Nud1.Size = New Size(wlNud * FW, hh * FH)

                AddHandler Nud1.ValueChanged, AddressOf NUDfine_ValueChanged

                GrBoxGr.Controls.Add(Nud1)

                er = i & ".22"

                PanelCondizionamentoAf.Controls.Add(GrBoxGr)

                sy = sy + 175 'rigo

                '-----------
                Dim BBGr2 As New GroupBox
                ' Each finished group box is looked up again by name inside the panel and hidden,
                ' so both groups start invisible after a redraw.
                CType(PanelCondizionamentoAf.Controls.Item("boxAf" & i), GroupBox).Visible = False
            Next
        Catch ex As Exception
            ' On failure, the step code and the caller's name go to InviaEmailErrori. Controls
            ' added before the failing step stay in the panel.
            Dim sEr1 As String = "er=" & er & "&SubChiamante=" & NomeSubChiamante
            InviaEmailErrori(ex, sEr1, True)
        End Try


    End Sub
End Class
