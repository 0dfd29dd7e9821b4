' Implements two quadrant-repetition filters on the Lotofacil form. For each quadrant in
' Quadrantes.Numeros, a draw counts it as repeated when exactly four of its numbers appear in that
' draw. QualquerP compares how many such quadrants a draw has with how many another draw has.
' MesmaP counts only the quadrants that are full in both draws. Each filter keeps a flag array,
' Repeticoes, indexed by that count, and an Attivo switch. The Controlla functions set Attivo from
' the flags and must run before the Elabora functions, which accept or reject a candidate column.
' Panel labels named "LquadRepQP"/"LquadRepMP" plus an index are found by name to show the flags
' and the historical counts.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region "QuadrantiRepMeP"

    ''' <summary>
    ''' Colours each QualquerP label from its flag: any value above zero shows as selected (Tomato),
    ''' zero as Bisque. The labels must already exist in the panel, because each one is fetched by
    ''' its index-based name.
    ''' </summary>
    Public Sub AssegnaQuadrantesRep_QualquerP()
        Dim A As Byte
        Dim q As Label
        For A = 0 To QuadrantesRep_QualquerP.Repeticoes.Length - 1
            q = New Label
            q = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(A, ""))
            If QuadrantesRep_QualquerP.Repeticoes(A) > 0 Then
                q.BackColor = Color.Tomato
            Else
                q.BackColor = Color.Bisque
            End If
            q.Cursor = Cursors.Hand
        Next
    End Sub

    ''' <summary>
    ''' Recomputes Attivo from the flags and returns the same value. It stops at the first slot
    ''' equal to exactly 1. If no slot equals 1, the filter is off.
    ''' </summary>
    Public Function ControllaQuadrantesRep_QualquerP() As Boolean
        ControllaQuadrantesRep_QualquerP = False

        QuadrantesRep_QualquerP.Attivo = False

        For x As Byte = 0 To QuadrantesRep_QualquerP.Repeticoes.Length - 1
            If QuadrantesRep_QualquerP.Repeticoes(x) = 1 Then
                QuadrantesRep_QualquerP.Attivo = True
                ControllaQuadrantesRep_QualquerP = True
                Exit For
            End If
        Next x
    End Function



    ''' <summary>
    ''' Returns True for every column while the filter is off. Otherwise it compares the candidate
    ''' Col with the reference draw chosen in NUDsorteioDeReferencia_QuadrantesRep, and accepts only
    ''' if the flag for the resulting count is set.
    ''' </summary>
    Public Function ElaboraQuadrantesRep_QualquerP(Col() As Byte) As Boolean

        ElaboraQuadrantesRep_QualquerP = True


        If QuadrantesRep_QualquerP.Attivo = True Then

            Dim V_QuadrantesRep As Byte
            Dim Tot1 As Byte
            Dim Tot2 As Byte
            Dim NRipetuti As Byte
            Dim colonna() As Byte
            ' The numeric control is 1-based while Sorteios is 0-based, hence the minus one.
            colonna = Sorteios(NUDsorteioDeReferencia_QuadrantesRep.Value - 1).Colonna
            For I As Byte = 0 To Quadrantes.Numeros.Count - 1
                NRipetuti = 0
                For y As Byte = 0 To Quadrantes.Numeros.Item(I).Ar.Length - 1
                    If Array.IndexOf(colonna, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                        NRipetuti = NRipetuti + 1
                    End If
                Next
                ' A quadrant counts only when exactly four of its numbers are found in the draw;
                ' three hits add nothing.
                If NRipetuti = 4 Then
                    Tot1 = Tot1 + 1
                End If

                NRipetuti = 0
                For y As Byte = 0 To Quadrantes.Numeros.Item(I).Ar.Length - 1
                    If Array.IndexOf(Col, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                        NRipetuti = NRipetuti + 1
                    End If
                Next
                If NRipetuti = 4 Then
                    Tot2 = Tot2 + 1
                End If
            Next


            ' The two totals are counted independently, so the quadrants need not be the same
            ' ones. For example, if the reference has 3 full quadrants and the candidate has 2,
            ' the value is Min(3, 2) = 2.
            V_QuadrantesRep = System.Math.Min(Tot1, Tot2)

            ' The value is used directly as an index, so Repeticoes needs a slot for every count
            ' that can occur.
            If QuadrantesRep_QualquerP.Repeticoes(V_QuadrantesRep) = 1 Then
                ElaboraQuadrantesRep_QualquerP = True
            Else
                ElaboraQuadrantesRep_QualquerP = False
            End If

        End If
    End Function

    ''' <summary>
    ''' Builds the historical distribution for QualquerP. It fills vet with how often each count
    ''' occurred across consecutive draw pairs, lists the last pairs on the arrow's description,
    ''' marks the latest value in red, and puts the counts and their descriptions on the labels.
    ''' </summary>
    Public Sub AssegnaValoriQuadrantesRep_QualquerP()


        Dim z As String
        Dim TipoCalcolo As String
        If Not IsNothing(Sorteios) Then


            z = "Repetições dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            TipoCalcolo = ""

            Dim vet() As Integer
            ' One counter per flag slot, so vet(n) is the number of draw pairs whose value was n.
            ReDim vet(QuadrantesRep_QualquerP.Repeticoes.Length - 1)
            Dim q As Label
            Try
                ' Clears the text and colour left from an earlier run before new counts are
                ' written.
                For I As Byte = 0 To vet.Length - 1
                    q = New Label
                    q = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(I, ""))
                    q.Text = ""
                    q.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try

            Dim RipM1 As Byte
            Dim RipQM1 As Byte
            Dim RipP1 As Byte

            Dim RipQP1 As Byte


            Dim QuadrantesRep As Byte
            Try
                ' Stops at Length - 2 so that Sorteios(aa + 1) always exists. Each draw is paired
                ' with the one after it.
                For aa As Integer = 0 To Sorteios.Length - 2
                    ' Only pairs whose first draw passes AssegnaNumeroSorteioBenete are counted or
                    ' listed.
                    If AssegnaNumeroSorteioBenete(Sorteios(aa).Numero) = True Then
                        QuadrantesRep = 0
                        RipM1 = 0
                        RipP1 = 0
                        For I As Byte = 0 To Quadrantes.Numeros.Count - 1
                            RipQM1 = 0
                            RipQP1 = 0
                            For y As Byte = 0 To Quadrantes.Numeros.Item(I).Ar.Length - 1
                                If Array.IndexOf(Sorteios(aa).Colonna, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                                    RipQM1 = RipQM1 + 1
                                End If
                            Next
                            If RipQM1 = 4 Then
                                RipM1 = RipM1 + 1
                            End If

                            For y As Byte = 0 To Quadrantes.Numeros.Item(I).Ar.Length - 1
                                If Array.IndexOf(Sorteios(aa + 1).Colonna, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                                    RipQP1 = RipQP1 + 1
                                End If
                            Next
                            If RipQP1 = 4 Then
                                RipP1 = RipP1 + 1
                            End If

                        Next
                        ' Same Min rule as ElaboraQuadrantesRep_QualquerP. After the loop,
                        ' QuadrantesRep holds the value of the last pair that was counted, or 0 if
                        ' none was counted.
                        QuadrantesRep = System.Math.Min(RipM1, RipP1)
                        vet(QuadrantesRep) += 1

                        ' Keeps only the final pairs for the text list. With 100 draws and
                        ' UltimosConc = 10, aa runs from 90 to 98, so nine pairs are listed.
                        If aa + UltimosConc >= Sorteios.Length Then
                            ' Each entry is padded as "number - value" and ended with "|" so it
                            ' can be split apart below.
                            TipoCalcolo = TipoCalcolo & "" & Format(Sorteios(aa).Numero, "").PadLeft(4, " "c) & " -   " & Format(QuadrantesRep, "").PadLeft(2, " "c) & "|"
                        End If

                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Dim separator() As String = {"|"}
            Dim arrayStringa() As String = TipoCalcolo.Split(separator, StringSplitOptions.RemoveEmptyEntries)
            ' Walking the split entries backwards puts the most recent pair first in the text.
            For ii As Integer = arrayStringa.Length - 1 To 0 Step -1
                z = z & arrayStringa(ii) & vbCrLf
            Next

            Dim FrecciaQuadRep As New PictureBox
            FrecciaQuadRep = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("FrecciaQuadRepQP")
            FrecciaQuadRep.AccessibleDescription = z
            FrecciaQuadRep.Visible = True

            Dim Label As New Label
            ' The red label marks the last computed value, and the arrow is moved to that label's
            ' X position. The arrow's Y position is kept.
            Label = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(QuadrantesRep, ""))

            Label.ForeColor = Color.Red

            FrecciaQuadRep.Location = New Point(Label.Location.X, FrecciaQuadRep.Location.Y)

            Dim q1 As Label

            Try
                For I As Byte = 0 To vet.Length - 1
                    q1 = New Label
                    q1 = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(I, ""))
                    ' The label text must be set before ScriveToolTipTextQuadrantesRep_QualquerP
                    ' is called, because that function reads the count back from the label.
                    q1.Text = vet(I)
                    q1.AccessibleDescription = ScriveToolTipTextQuadrantesRep_QualquerP(I)
                    ' Handlers from an earlier call are removed first, so each label keeps one pair.
                    RemoveHandler q1.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_QualquerP_MouseEnter
                    RemoveHandler q1.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_QualquerP_MouseLeave
                    AddHandler q1.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_QualquerP_MouseEnter
                    AddHandler q1.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_QualquerP_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Produces the same display as AssegnaValoriQuadrantesRep_QualquerP, but from
    ''' SorteiosJalrania. Whichever of the two runs last decides what the QualquerP panel shows.
    ''' </summary>
    Public Sub AssegnaValoriQuadrantesRep_QualquerP_Jalrania()

        Dim z As String
        Dim TipoCalcolo As String
        If Not IsNothing(Sorteios) Then

            z = "Repetições dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            TipoCalcolo = ""

            Dim vet() As Integer
            ReDim vet(QuadrantesRep_QualquerP.Repeticoes.Length - 1)
            Dim q As Label
            Try
                For I As Byte = 0 To vet.Length - 1
                    q = New Label
                    q = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(I, ""))
                    q.Text = ""
                    q.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try

            Dim RipM1 As Byte
            Dim RipQM1 As Byte
            Dim RipP1 As Byte

            Dim RipQP1 As Byte


            Dim QuadrantesRep As Byte
            Try
                ' Same as AssegnaValoriQuadrantesRep_QualquerP, but it reads SorteiosJalrania with
                ' no AssegnaNumeroSorteioBenete filter. It writes into the same QualquerP panel
                ' labels.
                For aa As Integer = 0 To SorteiosJalrania.Length - 2
                    QuadrantesRep = 0
                    RipM1 = 0
                    RipP1 = 0
                    For I As Byte = 0 To Quadrantes.Numeros.Count - 1
                        RipQM1 = 0
                        RipQP1 = 0
                        For y As Byte = 0 To Quadrantes.Numeros.Item(I).Ar.Length - 1
                            If Array.IndexOf(SorteiosJalrania(aa).Colonna, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                                RipQM1 = RipQM1 + 1
                            End If
                        Next
                        If RipQM1 = 4 Then
                            RipM1 = RipM1 + 1
                        End If

                        For y As Byte = 0 To Quadrantes.Numeros.Item(I).Ar.Length - 1
                            If Array.IndexOf(SorteiosJalrania(aa + 1).Colonna, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                                RipQP1 = RipQP1 + 1
                            End If
                        Next
                        If RipQP1 = 4 Then
                            RipP1 = RipP1 + 1
                        End If

                    Next
                    ' Every pair is processed, so this ends as the count of the last pair in
                    ' SorteiosJalrania.
                    QuadrantesRep = System.Math.Min(RipM1, RipP1)
                    vet(QuadrantesRep) += 1

                    ' Same window rule as the Sorteios version: with UltimosConc = 10, only the
                    ' last nine pairs are listed.
                    If aa + UltimosConc >= SorteiosJalrania.Length Then
                        TipoCalcolo = TipoCalcolo & "" & Format(SorteiosJalrania(aa).Numero, "").PadLeft(4, " "c) & " -   " & Format(QuadrantesRep, "").PadLeft(2, " "c) & "|"
                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Dim separator() As String = {"|"}
            Dim arrayStringa() As String = TipoCalcolo.Split(separator, StringSplitOptions.RemoveEmptyEntries)
            For ii As Integer = arrayStringa.Length - 1 To 0 Step -1
                z = z & arrayStringa(ii) & vbCrLf
            Next

            Dim FrecciaQuadRep As New PictureBox
            FrecciaQuadRep = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("FrecciaQuadRepQP")
            FrecciaQuadRep.AccessibleDescription = z
            FrecciaQuadRep.Visible = True

            Dim Label As New Label
            Label = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(QuadrantesRep, ""))

            Label.ForeColor = Color.Red

            FrecciaQuadRep.Location = New Point(Label.Location.X, FrecciaQuadRep.Location.Y)

            Dim q1 As Label

            Try
                For I As Byte = 0 To vet.Length - 1
                    q1 = New Label
                    q1 = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(I, ""))
                    q1.Text = vet(I)
                    q1.AccessibleDescription = ScriveToolTipTextQuadrantesRep_QualquerP(I)
                    RemoveHandler q1.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_QualquerP_MouseEnter
                    RemoveHandler q1.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_QualquerP_MouseLeave
                    AddHandler q1.MouseEnter, AddressOf MouseSopraLabelQuadrantesRep_QualquerP_MouseEnter
                    AddHandler q1.MouseLeave, AddressOf MouseEsceDaLabelQuadrantesRep_QualquerP_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Clears the shared description label when the pointer leaves any QualquerP count label.
    ''' </summary>
    Public Sub MouseEsceDaLabelQuadrantesRep_QualquerP_MouseLeave(sender As Object, e As EventArgs)

        LabelDescrizioneQuadrantes_Repeticoes.Text = ""

    End Sub

    ''' <summary>
    ''' Finds the hovered label by the index in the sender's AccessibleName. It shows that label's
    ''' stored description only if the label has text, so labels not yet filled show nothing.
    ''' </summary>
    Public Sub MouseSopraLabelQuadrantesRep_QualquerP_MouseEnter(sender As Object, e As EventArgs)

        Dim index As Byte
        Try
            ' Val turns a missing or non-numeric AccessibleName into 0, which selects label 0.
            index = Val(sender.AccessibleName)
            Dim q As New Label
            q = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(index, ""))
            If Trim(q.Text) <> "" Then
                LabelDescrizioneQuadrantes_Repeticoes.Text = q.AccessibleDescription
            Else
                LabelDescrizioneQuadrantes_Repeticoes.Text = ""
            End If
        Catch ex As Exception
            ' Lookup or conversion errors are reported through InviaEmailErrori instead of being
            ' raised into the mouse event.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the description for slot x from the count already shown on the label. A blank label
    ''' is treated as 0 and has "0" written into it as a side effect.
    ''' </summary>
    Public Function ScriveToolTipTextQuadrantesRep_QualquerP(x As Byte) As String

        Dim q As New Label
        q = PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls("LquadRepQP" & Format(x, ""))
        Dim A As Integer = 0
        If Trim(q.Text) <> "" Then
            A = Val(q.Text)
        Else
            q.Text = 0
        End If
        Dim strConcorso As String
        ' Chooses singular or plural wording. For x = 2 and a count of 1, the result is "   Em 1
        ' concurso teve 2 quadrantes repetidos".
        If A = 1 Then
            strConcorso = "concurso"
        Else
            strConcorso = "concursos"
        End If

        Dim strQuadrante As String
        If x = 1 Then
            strQuadrante = " quadrante"
        Else
            strQuadrante = " quadrantes"
        End If

        Return ("   Em " & A & " " & strConcorso & " teve " & x & strQuadrante & " repetidos")
    End Function

#End Region

#Region "QuadrantiRepMeP"


    ''' <summary>
    ''' Creates the MesmaP panel controls, one column per flag slot. Each column has a caption label
    ''' showing the index and, below it, a clickable filter label named "LquadRepMP" plus the index,
    ''' with that index in AccessibleName. An initially hidden arrow is added, and then the saved
    ''' flags are coloured in.
    ''' </summary>
    Public Sub DisegnaQuadrantes_Repeticoes_MesmaP()
        Dim PosX As Integer = 1
        Dim PosY As Integer = 1
        Dim W As Integer = 40
        Dim H As Integer = 25
        Dim gapX As Integer = 2

        For y As Byte = 0 To QuadrantesRep_MesmaP.Repeticoes.Length - 1
            Dim lbl As New Label

            lbl.Text = y

            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.AutoSize = False
            ' Sizes and positions are in design units scaled by FW and FH, so the layout follows
            ' the form's scaling factors.
            lbl.Size = New Size(W * FW, H * FH)
            lbl.Location = New Point(PosX * FW, PosY * FH)
            PanelQuadrantesFiltro_Repeticoes_MesmaP.Controls.Add(lbl)

            Dim LblFiltro As New Label
            LblFiltro.Name = "LquadRepMP" & y
            LblFiltro.AccessibleName = y
            LblFiltro.TextAlign = ContentAlignment.MiddleCenter
            LblFiltro.AutoSize = False
            LblFiltro.Size = New Size(W * FW, H * FH)
            ' The filter label sits one label height (H) below its caption.
            LblFiltro.Location = New Point(PosX * FW, (PosY + H) * FH)
            LblFiltro.BorderStyle = BorderStyle.FixedSingle
            AddHandler LblFiltro.Click, AddressOf QuadranteRep_MesmaP_Click

            PanelQuadrantesFiltro_Repeticoes_MesmaP.Controls.Add(LblFiltro)

            ' Each column is 42 units right of the previous one: X is 1, 43, 85 and so on.
            PosX += W + gapX

        Next


        Dim Pb As New PictureBox
        Pb.Name = "FrecciaQuadRepMP"
        Pb.Image = My.Resources.freccia
        Pb.Size = New Size(W * FW, 16 * FH)
        Pb.SizeMode = PictureBoxSizeMode.CenterImage
        Pb.BorderStyle = BorderStyle.None
        Pb.Cursor = Cursors.Hand
        ' PosX has already moved past the last column here, so the arrow starts to the right of
        ' the labels. It sits 3 units below the second row: 1 + 25 * 2 + 3 = 54 units.
        Pb.Location = New Point((PosX) * FW, (PosY + H * 2 + 3) * FH)
        AddHandler Pb.Click, AddressOf Pb_Click
        Pb.Visible = False
        PanelQuadrantesFiltro_Repeticoes_MesmaP.Controls.Add(Pb)

        ' Must come after the labels are added, since AssegnaQuadrantesRep_MesmaP looks them up by
        ' name.
        AssegnaQuadrantesRep_MesmaP()

    End Sub

    ''' <summary>
    ''' Toggles the flag for the clicked slot between 0 and 1, using the index stored in
    ''' AccessibleName, and updates the colour to match.
    ''' </summary>
    Public Sub QuadranteRep_MesmaP_Click(sender As Object, e As EventArgs)
        ' Click on Label
        Dim index As Byte = sender.AccessibleName
        If QuadrantesRep_MesmaP.Repeticoes(index) > 0 Then
            QuadrantesRep_MesmaP.Repeticoes(index) = 0
            sender.BackColor = Color.Bisque
        Else
            QuadrantesRep_MesmaP.Repeticoes(index) = 1
            sender.BackColor = Color.Tomato
        End If
        ' Marks the system as changed, then hands over to
        ' M_AsteriscoTabControls.M_ControllaQuadrantesRepMesmaP.
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaQuadrantesRepMesmaP()
    End Sub

    ''' <summary>
    ''' MesmaP counterpart of AssegnaQuadrantesRep_QualquerP: a flag above zero shows Tomato, zero
    ''' shows Bisque.
    ''' </summary>
    Public Sub AssegnaQuadrantesRep_MesmaP()
        Dim q As Label
        For A As Byte = 0 To QuadrantesRep_MesmaP.Repeticoes.Length - 1
            q = New Label
            q = PanelQuadrantesFiltro_Repeticoes_MesmaP.Controls("LquadRepMP" & Format(A, ""))
            If QuadrantesRep_MesmaP.Repeticoes(A) > 0 Then
                q.BackColor = Color.Tomato
            Else
                q.BackColor = Color.Bisque
            End If
            q.Cursor = Cursors.Hand
        Next
    End Sub


    ''' <summary>
    ''' Same rule as ControllaQuadrantesRep_QualquerP: Attivo becomes True only if some slot equals
    ''' exactly 1.
    ''' </summary>
    Public Function ControllaQuadrantesRep_MesmaP() As Boolean
        ControllaQuadrantesRep_MesmaP = False

        QuadrantesRep_MesmaP.Attivo = False

        For x As Byte = 0 To QuadrantesRep_MesmaP.Repeticoes.Length - 1
            If QuadrantesRep_MesmaP.Repeticoes(x) = 1 Then
                QuadrantesRep_MesmaP.Attivo = True
                ControllaQuadrantesRep_MesmaP = True
                Exit For
            End If
        Next x
    End Function

    ''' <summary>
    ''' Unlike the QualquerP version, this counts only quadrants that are full in both the reference
    ''' draw and Col. It returns True without checking when the filter is off.
    ''' </summary>
    Public Function ElaboraQuadrantesRep_MesmaP(Col() As Byte) As Boolean

        ElaboraQuadrantesRep_MesmaP = True


        If QuadrantesRep_MesmaP.Attivo = True Then

            Dim NRipetuti1 As Byte
            Dim NRipetuti2 As Byte
            Dim V_QuadrantesRep As Byte = 0
            Dim colonna() As Byte
            ' Uses the same reference-draw control as QualquerP, so both filters compare against
            ' the same draw.
            colonna = Sorteios(NUDsorteioDeReferencia_QuadrantesRep.Value - 1).Colonna
            For I As Byte = 0 To Quadrantes.Numeros.Count - 1
                NRipetuti1 = 0
                NRipetuti2 = 0
                For y As Byte = 0 To Quadrantes.Numeros.Item(I).Ar.Length - 1
                    If Array.IndexOf(colonna, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                        NRipetuti1 = NRipetuti1 + 1
                    End If
                    If Array.IndexOf(Col, Quadrantes.Numeros(I).Ar(y)) <> -1 Then
                        NRipetuti2 = NRipetuti2 + 1
                    End If
                Next
                ' Both counts come from the same pass over one quadrant. If the reference's full
                ' quadrants are A, B and C and the candidate's are B, C and D, the value is 2,
                ' where the QualquerP Min rule would give 3.
                If NRipetuti1 = 4 And NRipetuti2 = 4 Then
                    V_QuadrantesRep = V_QuadrantesRep + 1
                End If

            Next

            ' The shared count indexes the flags directly, so Repeticoes needs a slot for every
            ' possible number of quadrants.
            If QuadrantesRep_MesmaP.Repeticoes(V_QuadrantesRep) = 1 Then
                ElaboraQuadrantesRep_MesmaP = True
            Else
                ElaboraQuadrantesRep_MesmaP = False
            End If

        End If

    End Function


#End Region

End Class
