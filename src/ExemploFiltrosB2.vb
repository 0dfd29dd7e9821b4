''' <summary>
''' A Windows form that shows a lottery-number filter applied to one past draw. The user marks some
''' of 25 numbers as required (red) or forbidden (violet), and the form counts how many of those
''' conditions the selected draw met. Gruppi holds the shared state: per-number present/absent flags
''' and a 16-slot Quantita flag array. Every handler reads or rewrites it. Load must run in a fixed
''' order (latest draw, colours, initial flags, filter labels, draw strip, then evaluation), and
''' each later click or spinner change recomputes the count through AssegnaQuantSecondoCondB.
''' </summary>
Public Class ExemploFiltrosB2
    ''' <summary>
    ''' Filled by AssegnaColoriFondoB; until then they hold Color.Empty, so it must run before
    ''' DisegnaFiltro reads them.
    ''' </summary>
    Dim CorFundoSelPresentiB, CorFundoSelAssentiB, CorFundoNonSelCondB As Color
    Dim CorFundoSelQuaB, CorFundoNonSelQuaB, CorFundoNonAttivoB As Color
    ''' <summary>
    ''' NumeriPresenti(i) and NumeriAssenti(i) flag number i+1 with 1; Quantita(k) = 1 marks that
    ''' exactly k conditions were met in the current draw.
    ''' </summary>
    Private Gruppi As TipoGruppoCondB
    Dim Sorteio As Byte() = New Byte(14) {}

    Private Sub ExemploFiltrosB2_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        AssegnaUltimoSorteio()
        ' Colours come before DisegnaFiltro because it paints each label from these fields.
        AssegnaColoriFondoB()
        ' The flag arrays must exist before DisegnaFiltro indexes them.
        AssegnaCondInizioB()
        ' Builds the labels named LcondB0..LcondB24 and LquantB0..LquantB15 that later lookups by
        ' name depend on.
        DisegnaFiltro()

        DisegnaSorteio()
        AssegnaSorteio()
        ' Runs last because it looks up the quantity labels and reads the draw selected above.
        AssegnaQuantSecondoCondB()

    End Sub

    ''' <summary>
    ''' Changing the draw keeps the marked numbers and only re-evaluates them against the newly
    ''' chosen draw.
    ''' </summary>
    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        ' During Load, AssegnaUltimoSorteio sets Value before the draw strip and flag arrays
        ' exist; the HasChildren check keeps this handler from recolouring labels that are not
        ' built yet.
        If Not IsNothing(Sorteios) And PanelDezSorteio.HasChildren Then
            ' Draw n is read from index n-1, so Sorteios must be ordered with consecutive numbers
            ' starting at 1.
            LabelData2.Text = Sorteios(sender.value - 1).Data
            AssegnaSorteio()
            AssegnaQuantSecondoCondB()

        End If

    End Sub
    Sub AssegnaUltimoSorteio()
        ' Maximum is set before Value because NumericUpDown throws ArgumentOutOfRangeException for
        ' a Value above Maximum.
        NUDsorteios.Maximum = Sorteios(Sorteios.Length - 1).Numero
        NUDsorteios.Minimum = 2
        NUDsorteios.Value = Sorteios(Sorteios.Length - 1).Numero
        LabelData2.Text = Sorteios(Sorteios.Length - 1).Data
        PanelSorteios.Enabled = True

    End Sub
    ''' <summary>
    ''' Starting filter: numbers 1 and 2 required, 3 and 4 forbidden, giving 4 conditioned numbers;
    ''' ReDim(24) gives 25 slots and ReDim(15) gives counts 0 through 15.
    ''' </summary>
    Sub AssegnaCondInizioB()

        ReDim Gruppi.NumeriPresenti(24)
        Gruppi.NumeriPresenti(0) = 1
        Gruppi.NumeriPresenti(1) = 1
        ReDim Gruppi.NumeriAssenti(24)
        Gruppi.NumeriAssenti(2) = 1
        Gruppi.NumeriAssenti(3) = 1
        ReDim Gruppi.Quantita(15)
    End Sub
    ''' <summary>
    ''' Lays out a 5x5 grid of clickable numbers, a row of 16 quantity boxes and the
    ''' required/forbidden mode selector, all inside PanelFiltroB.
    ''' </summary>
    Sub DisegnaFiltro()

        Dim xe As Integer = 10
        Dim ye As Integer = 37
        Dim TitelY As Integer = 18
        Dim i As Byte = 0
        Dim prof As Byte
        Dim width As Integer = 25
        Dim heigth As Integer = 20
        Dim spazio As Integer = 2
        Dim TitelXQua As Integer = 90
        Dim TitelYQua As Integer = 105
        Dim widthQua As Integer = 30
        Dim heigthQua As Integer = 20
        Dim spazioQua As Integer = 2
        Dim TitelX2 As Integer = 220
        Dim TitelY2 As Integer = 18
        Dim NumDezCond As Byte = 0

        Dim TitelPrincipale As New Label
        TitelPrincipale.BackColor = Color.Transparent
        TitelPrincipale.AutoSize = True
        TitelPrincipale.Height = 16
        TitelPrincipale.Text = "Selecionar dezenas"
        TitelPrincipale.Location = New System.Drawing.Point(xe, TitelY)
        Me.PanelFiltroB.Controls.Add(TitelPrincipale)

        For prof = 0 To 4
            ' i is not reset per row: after a row ends, For leaves i one past its end value, so
            ' row 0 covers 0-4, row 1 covers 5-9, and so on up to 24.
            For i = i To (i + 4)
                Dim LabCond As New Label

                LabCond.AccessibleName = Format(i)
                ' Present is tested first, but the click handler never leaves both flags set for
                ' one number.
                If Gruppi.NumeriPresenti(i) = 1 Then
                    LabCond.BackColor = CorFundoSelPresentiB
                    NumDezCond = NumDezCond + 1
                ElseIf Gruppi.NumeriAssenti(i) = 1 Then
                    LabCond.BackColor = CorFundoSelAssentiB
                    NumDezCond = NumDezCond + 1
                Else
                    LabCond.BackColor = CorFundoNonSelCondB
                End If

                LabCond.Cursor = Cursors.Hand
                LabCond.Font = New System.Drawing.Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Pixel)
                LabCond.BorderStyle = BorderStyle.FixedSingle
                LabCond.Name = "LcondB" + Format(i)
                LabCond.Text = i + 1
                LabCond.TextAlign = ContentAlignment.MiddleCenter
                LabCond.Location = New System.Drawing.Point(xe, ye)
                LabCond.Size = New Size(width, heigth)
                ' Each number label shares one handler that identifies the number through
                ' AccessibleName.
                AddHandler LabCond.Click, AddressOf LabCondB_Click
                Me.PanelFiltroB.Controls.Add(LabCond)

                xe = xe + (width + spazio)
            Next
            xe = 10
            ye = ye + heigth + spazio
        Next
        xe = 160
        ' After the grid, ye is 147; stepping back one row puts the quantity boxes at y 125, level
        ' with the last grid row.
        ye = ye - heigth - spazio

        Dim TitelPrincipaleQua As New Label
        TitelPrincipaleQua.BackColor = Color.Transparent
        TitelPrincipaleQua.AutoSize = True
        TitelPrincipaleQua.Height = 16
        TitelPrincipaleQua.Text = "Quantidade de dezenas combinadas"
        ' TitelXQua (90) is used here as the title's y coordinate.
        TitelPrincipaleQua.Location = New System.Drawing.Point(xe, TitelXQua)
        Me.PanelFiltroB.Controls.Add(TitelPrincipaleQua)
        ' One box per possible count 0-15, starting at x 160 and stepping 32 pixels, with its
        ' count printed above at y 105.
        For prof = 0 To 15

            Dim NumSorBaseQua As New Label
            NumSorBaseQua.Text = Format(prof)
            NumSorBaseQua.Location = New System.Drawing.Point(xe, TitelYQua)
            NumSorBaseQua.Size = New Size(widthQua, 16)
            NumSorBaseQua.AutoSize = False
            NumSorBaseQua.TextAlign = ContentAlignment.MiddleCenter
            NumSorBaseQua.Font = New System.Drawing.Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Pixel)
            Me.PanelFiltroB.Controls.Add(NumSorBaseQua)

            Dim Lquant As New Label
            Lquant.AccessibleName = Format(prof)
            ' Only counts up to the number of conditioned numbers are reachable; with the 4
            ' starting flags, boxes 0-4 are active and 5-15 grey.
            If NumDezCond >= prof And NumDezCond > 0 Then
                If Gruppi.Quantita(prof) = 1 Then
                    Lquant.BackColor = CorFundoSelQuaB
                Else
                    Lquant.BackColor = CorFundoNonSelQuaB
                End If
            Else
                Lquant.BackColor = CorFundoNonAttivoB
            End If

            Lquant.Cursor = Cursors.Default
            Lquant.Font = New System.Drawing.Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Pixel)
            Lquant.BorderStyle = BorderStyle.FixedSingle
            Lquant.Name = "LquantB" + Format(prof)
            Lquant.TextAlign = ContentAlignment.MiddleCenter
            Lquant.Location = New System.Drawing.Point(xe, ye)
            Lquant.Size = New Size(widthQua, heigthQua)
            Me.PanelFiltroB.Controls.Add(Lquant)
            xe = xe + (widthQua + spazioQua)
        Next

        ' Both radio buttons share this panel, so checking one unchecks the other; LabCondB_Click
        ' finds them by the names PanB and RbP.
        Dim PanBc As New Panel

        PanBc.Name = "PanB"
        PanBc.Location = New System.Drawing.Point(TitelX2, TitelY2)
        PanBc.Size = New Size(10, 10)
        PanBc.AutoSize = True

        Dim RadioButtonP As New RadioButton
        RadioButtonP.Name = "RbP"
        RadioButtonP.Location = New System.Drawing.Point(1, 1)
        RadioButtonP.Checked = True
        RadioButtonP.Text = ""
        RadioButtonP.Size = New Size(20, 20)
        RadioButtonP.CheckAlign = ContentAlignment.MiddleCenter
        RadioButtonP.AutoSize = False
        RadioButtonP.BackColor = Color.Tomato
        PanBc.Controls.Add(RadioButtonP)
        Dim LabP As New Label
        LabP.Text = "Dezenas que tem que comparecer no concurso"
        LabP.Location = New System.Drawing.Point(30, 1)
        LabP.AutoSize = True
        PanBc.Controls.Add(LabP)
        Dim RadioButtonA As New RadioButton
        RadioButtonA.Name = "RbA"
        RadioButtonA.Location = New System.Drawing.Point(1, 1 + 29)
        RadioButtonA.Checked = False
        RadioButtonA.Text = ""
        RadioButtonA.Size = New Size(20, 20)
        RadioButtonA.CheckAlign = ContentAlignment.MiddleCenter
        RadioButtonA.AutoSize = False
        RadioButtonA.BackColor = Color.Violet
        PanBc.Controls.Add(RadioButtonA)
        Dim LabA As New Label
        LabA.Text = "Dezenas que não tem que comparecer no concurso"
        LabA.Location = New System.Drawing.Point(30, 1 + 29)
        LabA.AutoSize = True
        PanBc.Controls.Add(LabA)
        Me.PanelFiltroB.Controls.Add(PanBc)

    End Sub
    ''' <summary>
    ''' Toggles the clicked number in the mode chosen by the radio buttons, keeps present and absent
    ''' exclusive for each number, caps the conditioned total at 15, then re-evaluates.
    ''' </summary>
    Sub LabCondB_Click(sender As Object, e As EventArgs)

        ' Counted before the change, so the cap compares against the state the user is about to
        ' alter.
        Dim NumCond As Byte = CalcolaNumeriCondizionatiB()
        ' AccessibleName holds the zero-based index as text, converted implicitly to Byte.
        Dim scelta As Byte = sender.AccessibleName

        Dim RbPr As New RadioButton

        If CType(Me.PanelFiltroB.Controls("PanB").Controls("RbP"), RadioButton).Checked = True Then
            If Gruppi.NumeriPresenti(scelta) = 1 Then
                Gruppi.NumeriPresenti(scelta) = 0
                sender.BackColor = CorFundoNonSelCondB
            ElseIf NumCond < 15 Or Gruppi.NumeriAssenti(scelta) = 1 Then
                Gruppi.NumeriPresenti(scelta) = 1
                Gruppi.NumeriAssenti(scelta) = 0
                sender.BackColor = CorFundoSelPresentiB
            End If
        Else
            If Gruppi.NumeriAssenti(scelta) = 1 Then
                Gruppi.NumeriAssenti(scelta) = 0
                sender.BackColor = CorFundoNonSelCondB
            ElseIf NumCond < 15 Or Gruppi.NumeriPresenti(scelta) = 1 Then
                Gruppi.NumeriAssenti(scelta) = 1
                Gruppi.NumeriPresenti(scelta) = 0
                sender.BackColor = CorFundoSelAssentiB
            End If

        End If
        ' Recolours the quantity boxes and rewrites the description for the changed flags.
        AssegnaQuantSecondoCondB()

    End Sub
    ''' <summary>
    ''' Recomputes the met-condition count, then paints boxes 0..NumCond as selectable with the met
    ''' count highlighted, and greys the rest.
    ''' </summary>
    Sub AssegnaQuantSecondoCondB()


        Dim NumCond As Byte = CalcolaNumeriCondizionatiB()
        CalcolaQuantita()

        For i = 0 To Gruppi.Quantita.Length - 1

            Dim LquantN As New Label
            ' Controls lookup by key ignores case, so "lquantB" finds the labels created as
            ' "LquantB".
            LquantN = Me.PanelFiltroB.Controls("lquantB" + Format(i))
            ' Boxes past NumCond have their flag cleared; when NumCond is 0, even the Quantita(0)
            ' flag set by CalcolaQuantita is cleared, leaving no box highlighted.
            If i <= NumCond And NumCond > 0 Then
                If Gruppi.Quantita(i) = 1 Then
                    LquantN.BackColor = CorFundoSelQuaB
                Else
                    LquantN.BackColor = CorFundoNonSelQuaB
                End If
                LquantN.Cursor = Cursors.Hand
            Else
                LquantN.BackColor = CorFundoNonAttivoB
                LquantN.Cursor = Cursors.Default
                Gruppi.Quantita(i) = 0
            End If
        Next

    End Sub
    ''' <summary>
    ''' Because the click handler keeps the two flags exclusive, this equals the number of distinct
    ''' marked numbers, at most 15.
    ''' </summary>
    Function CalcolaNumeriCondizionatiB() As Byte
        Dim TotNum As Byte = 0

        For i = 0 To Gruppi.NumeriPresenti.Length - 1

            If Gruppi.NumeriPresenti(i) = 1 Then TotNum = TotNum + 1
        Next
        For i = 0 To Gruppi.NumeriAssenti.Length - 1

            If Gruppi.NumeriAssenti(i) = 1 Then TotNum = TotNum + 1
        Next
        Return TotNum

    End Function
    Sub AssegnaColoriFondoB()

        CorFundoSelPresentiB = Color.Tomato
        CorFundoSelAssentiB = Color.Violet
        CorFundoNonSelCondB = Color.Bisque
        CorFundoSelQuaB = Color.DodgerBlue
        CorFundoNonSelQuaB = Color.LightCyan
        CorFundoNonAttivoB = Color.LightGray

    End Sub
    ''' <summary>
    ''' A required number counts as met when it is in the selected draw, and a forbidden number
    ''' counts when it is not. Their sum sets the single Quantita flag, and the details go to
    ''' LabelDescrizione.
    ''' </summary>
    Sub CalcolaQuantita()

        Dim NumDezPresSor As Byte = 0
        Dim NumDezNonPresSor As Byte = 0
        Dim NumDezPresSor2 As Byte = 0
        Dim NumDezNonPresSor2 As Byte = 0
        Dim SequeDezPresSor As String = ""
        Dim SequeDezNonPresSor As String = ""

        For i = 0 To Gruppi.NumeriPresenti.Length - 1

            If Gruppi.NumeriPresenti(i) = 1 Then
                NumDezPresSor2 = i + 1
                ' i+1 converts the array index back to the lottery number stored in the draw's
                ' Colonna.
                If Array.IndexOf(Sorteios(NUDsorteios.Value - 1).Colonna, NumDezPresSor2) <> -1 Then
                    NumDezPresSor = NumDezPresSor + 1
                    SequeDezPresSor = SequeDezPresSor + CStr(NumDezPresSor2) + ", "
                End If
            End If
        Next
        Dim ParDezTestoP As String = ""
        If SequeDezPresSor = "" Then
            ParDezTestoP = ""
        Else
            ' Drops the trailing ", " left by the loop, so "1, 2, " becomes "1, 2".
            SequeDezPresSor = SequeDezPresSor.Remove(SequeDezPresSor.Length - 2)
            ParDezTestoP = " ( " + SequeDezPresSor + " )"
        End If


        For i = 0 To Gruppi.NumeriAssenti.Length - 1

            If Gruppi.NumeriAssenti(i) = 1 Then
                NumDezNonPresSor2 = i + 1
                ' The opposite test: a forbidden number scores only when the draw lacks it.
                If Array.IndexOf(Sorteios(NUDsorteios.Value - 1).Colonna, NumDezNonPresSor2) = -1 Then
                    NumDezNonPresSor = NumDezNonPresSor + 1
                    SequeDezNonPresSor = SequeDezNonPresSor + CStr(NumDezNonPresSor2) + ", "
                End If
            End If
        Next
        Dim ParDezTestoA As String = ""
        If SequeDezNonPresSor = "" Then
            ParDezTestoA = ""
        Else
            SequeDezNonPresSor = SequeDezNonPresSor.Remove(SequeDezNonPresSor.Length - 2)
            ParDezTestoA = " ( " + SequeDezNonPresSor + " )"
        End If

        ' All flags are cleared first so exactly one count is marked.
        For i = 0 To Gruppi.Quantita.Length - 1

            Gruppi.Quantita(i) = 0
        Next


        ' Example: required {1,2}, forbidden {3,4}, and a draw containing 1 and 3 give 1 + 1 = 2,
        ' so Quantita(2) = 1. The sum never exceeds the marked count, so it stays within 0-15.
        Gruppi.Quantita(NumDezPresSor + NumDezNonPresSor) = 1

        Dim Parola As String
        Dim ParolaNona As String
        If NumDezPresSor = 1 Then Parola = "dezena sorteada" Else Parola = "dezenas sorteadas"
        If NumDezNonPresSor = 1 Then ParolaNona = "dezena não sorteada" Else ParolaNona = "dezenas não sorteadas"

        LabelDescrizione.Text = "Concurso de referência " + CStr(NUDsorteios.Value) + "." + vbCrLf

        LabelDescrizione.Text += "Entre as dezenas em vermelho, ou seja, que tem que comparecer no concurso, teve """ + CStr(NumDezPresSor) + """ " + Parola + ParDezTestoP + "." + vbCrLf
        LabelDescrizione.Text += "Entre as dezenas em lilás, que não tem que comparecer no concurso, teve """ + CStr(NumDezNonPresSor) + """ " + ParolaNona + ParDezTestoA + "." + vbCrLf
        LabelDescrizione.Text += "Neste concurso, com as dezenas vermelhas e lilás selecionadas, a quantidade de dezenas combinadas foi de "
        ' The sum is wrapped in CByte so it is shown as a whole number.
        LabelDescrizione.Text += CStr(NumDezPresSor) + " + " + CStr(NumDezNonPresSor) + " = " + CStr(CByte(NumDezPresSor + NumDezNonPresSor)) + "."


    End Sub
    ''' <summary>
    ''' Makes the same count and Quantita flag as CalcolaQuantita but writes the description as a
    ''' single running sentence.
    ''' </summary>
    Sub CalcolaQuantita2()

        Dim NumDezPresSor As Byte = 0
        Dim NumDezNonPresSor As Byte = 0
        Dim NumDezPresSor2 As Byte = 0
        Dim NumDezNonPresSor2 As Byte = 0
        Dim SequeDezPresSor As String = ""
        Dim SequeDezNonPresSor As String = ""

        For i = 0 To Gruppi.NumeriPresenti.Length - 1

            If Gruppi.NumeriPresenti(i) = 1 Then
                NumDezPresSor2 = i + 1
                If Array.IndexOf(Sorteios(NUDsorteios.Value - 1).Colonna, NumDezPresSor2) <> -1 Then
                    NumDezPresSor = NumDezPresSor + 1
                    SequeDezPresSor = SequeDezPresSor + CStr(NumDezPresSor2) + ", "
                End If
            End If
        Next
        Dim ParDezTestoP As String = ""
        If SequeDezPresSor = "" Then
            ParDezTestoP = ""
        Else
            SequeDezPresSor = SequeDezPresSor.Remove(SequeDezPresSor.Length - 2)
            ParDezTestoP = " ( " + SequeDezPresSor + " )"
        End If


        For i = 0 To Gruppi.NumeriAssenti.Length - 1

            If Gruppi.NumeriAssenti(i) = 1 Then
                NumDezNonPresSor2 = i + 1
                If Array.IndexOf(Sorteios(NUDsorteios.Value - 1).Colonna, NumDezNonPresSor2) = -1 Then
                    NumDezNonPresSor = NumDezNonPresSor + 1
                    SequeDezNonPresSor = SequeDezNonPresSor + CStr(NumDezNonPresSor2) + ", "
                End If
            End If
        Next
        Dim ParDezTestoA As String = ""
        If SequeDezNonPresSor = "" Then
            ParDezTestoA = ""
        Else
            SequeDezNonPresSor = SequeDezNonPresSor.Remove(SequeDezNonPresSor.Length - 2)
            ParDezTestoA = " ( " + SequeDezNonPresSor + " )"
        End If

        For i = 0 To Gruppi.Quantita.Length - 1

            Gruppi.Quantita(i) = 0
        Next


        Gruppi.Quantita(NumDezPresSor + NumDezNonPresSor) = 1

        Dim Parola As String
        Dim ParolaNona As String
        If NumDezPresSor = 1 Then Parola = "dezena sorteada" Else Parola = "dezenas sorteadas"
        If NumDezNonPresSor = 1 Then ParolaNona = "dezena não sorteada" Else ParolaNona = "dezenas não sorteadas"

        ' Written without the separate reference-draw line that CalcolaQuantita starts with.
        LabelDescrizione.Text = "No concurso " + CStr(NUDsorteios.Value) + ", entre as dezenas em vermelho, teve """ + CStr(NumDezPresSor) + """ " + Parola + ParDezTestoP
        LabelDescrizione.Text += " e teve, entre as dezenas em lilás, """ + CStr(NumDezNonPresSor) + """ " + ParolaNona + ParDezTestoA + "." + vbCrLf
        LabelDescrizione.Text += "Neste concurso, com as dezenas vermelhas e roxas selecionadas, a quantidade de dezenas combinadas foi de "
        LabelDescrizione.Text += CStr(NumDezPresSor) + " + " + CStr(NumDezNonPresSor) + " = " + CStr(CByte(NumDezPresSor + NumDezNonPresSor))


    End Sub
    ''' <summary>
    ''' Builds one horizontal row of 25 number labels, 27 pixels apart, inside PanelDezSorteio.
    ''' </summary>
    Sub DisegnaSorteio()
        Dim xesor As Integer = 1
        Dim YeSor As Integer = 1
        Dim width As Integer = 25
        Dim heigth As Integer = 20
        Dim spazio As Integer = 2
        Dim i As Byte = 0

        For i = 0 To 24

            Dim Num As New Label
            ' Names L0..L24 are how AssegnaSorteio finds each label again.
            Num.Name = "L" + Format(i)
            Num.AccessibleName = Format(i)
            Num.Text = Format(i + 1)
            Num.TextAlign = ContentAlignment.MiddleCenter
            Num.AutoSize = False
            Num.Size = New Size(width, heigth)
            Num.Location = New System.Drawing.Point(xesor, YeSor)
            Num.BorderStyle = BorderStyle.FixedSingle
            Me.PanelDezSorteio.Controls.Add(Num)
            xesor = xesor + (width + spazio)
        Next
    End Sub
    ''' <summary>
    ''' Recolours the 25-label strip for the draw currently chosen in NUDsorteios.
    ''' </summary>
    Sub AssegnaSorteio()

        LabelSorteio.Text = "Concurso " + CStr(NUDsorteios.Value)

        Dim Corp As Byte
        For i = 0 To 24
            Corp = i + 1
            Dim MiaLab As New Label
            MiaLab = Me.PanelDezSorteio.Controls("L" + Format(i))
            ' Numbers present in the draw turn DeepSkyBlue and the rest Azure, so every label is
            ' repainted on each call.
            If Array.IndexOf(Sorteios(NUDsorteios.Value - 1).Colonna, Corp) <> -1 Then
                MiaLab.BackColor = Color.DeepSkyBlue
            Else
                MiaLab.BackColor = Color.Azure
            End If
        Next

    End Sub

    ''' <summary>
    ''' Closes this form only.
    ''' </summary>
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub
End Class
