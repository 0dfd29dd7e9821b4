''' <summary>Classe che gestisce la Form:Regola Pulo.</summary>
Public Class RegraPulo
    ''' <summary>
    ''' Closing is cancelled only when this flag is True, and FormClosing clears it each time, so a
    ''' True value blocks just the next close attempt.
    ''' </summary>
    Private Ecancel As Boolean
    ''' <summary>
    ''' Working copy of RegrasPulo.Quantita with one entry per exception count; 1 marks a selected
    ''' count and 0 an unselected one. It reaches the global rule only through ButtonOk_Click.
    ''' </summary>
    Private ArQuantita() As Byte

    Private Sub RegraPulo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Ecancel
        Ecancel = False
    End Sub

    Private Sub RegraPulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The calls below must keep this order. AssegnaAr sizes ArQuantita, and DisegnaQuantidade
        ' builds one "L" label per entry from it. AssegnaQuantidade and AssegnaValoriRegra then
        ' find those labels and the arrow by name.
        Lotofacil.ControllaPulo()

        AssegnaAr()
        DisegnaQuantidade()
        AssegnaQuantidade()
        AssegnaValoriRegra()
    End Sub
    ''' <summary>Assegna a ArQuantita il valore di partenza della regola. Si usa all'apertura e chiusura della form. Quindi quando la
    ''' form serrata e' per essere aperta. O memorizzare le modifiche fatte ai campi all'interno della form e' per essere chiusa.</summary>
    Public Sub AssegnaAr()
        ' Copies element by element, so clicks in the form change only this array until OK is
        ' pressed. The Byte loop counter limits Quantita to at most 256 entries.
        ReDim ArQuantita(ModuleGlobale.RegrasPulo.Quantita.Length - 1)

        For I As Byte = 0 To ModuleGlobale.RegrasPulo.Quantita.Length - 1
            ArQuantita(I) = ModuleGlobale.RegrasPulo.Quantita(I)
        Next
    End Sub
    ''' <summary>Assegna ad ogni Label delle posizioni la quantità delle
    ''' eccezioni a quella posizione.</summary>
    Public Sub AssegnaValoriRegra()

        ' The statistics are built only when the Sorteios array of draws is loaded; otherwise the
        ' labels keep no count.
        If Not IsNothing(Sorteios) = True Then 'se e' caricato il vettore sorteii
            '################# resetta i contatori delle eccezioni
            For I As Byte = 0 To ModuleGlobale.RegrasPulo.Quantita.Length - 1
                Dim LblPosNum As New Label
                LblPosNum = PanelQuantidade.Controls("L" & I)
                LblPosNum.Text = ""
                LblPosNum.ForeColor = Color.Black
            Next
            '##################
            Dim ExpToolTip As String = "Exceções as regras dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim FrasePer As String = ""
            Dim RiscontroRegola As Byte
            Dim NumEccezionePerRegola As Byte
            ' Histogram indexed by exception count. A draw with more exceptions than Quantita has
            ' slots would index past its end.
            Dim Vet(ModuleGlobale.RegrasPulo.Quantita.Length - 1) As Integer
            'Per ogni Sorteio
            For Szo As Integer = 0 To Sorteios.Length - 1
                NumEccezionePerRegola = 0
                'Per ogni colonna del filtro
                For K As Byte = 0 To Sorteios(Szo).Colonna.Length - 2
                    RiscontroRegola = 0
                    If ModuleGlobale.Pulo.Pulo(K).Attivo Then
                        ' The gap is how many values lie strictly between adjacent numbers of the
                        ' draw. For example, Colonna(K)=3 and Colonna(K+1)=7 give 7-1-3=3. That
                        ' gap selects a cell of the position's Matrice, and a 0 there counts as an
                        ' exception.
                        RiscontroRegola = Sorteios(Szo).Colonna(K + 1) - 1 - Sorteios(Szo).Colonna(K)

                        If ModuleGlobale.Pulo.Pulo(K).Matrice(RiscontroRegola) = 0 Then
                            NumEccezionePerRegola += 1
                        End If
                    End If
                Next

                Vet(NumEccezionePerRegola) += 1

                ' Only the last UltimosConc draws enter the tooltip text. With 100 draws and
                ' UltimosConc 10, Szo runs from 90 to 99.
                If Szo + Lotofacil.UltimosConc >= Sorteios.Length Then
                    ' Each entry is the draw number padded to four characters, followed by its
                    ' exception count and a "|" separator, for example "  57 -   2|".
                    FrasePer &= Format(Sorteios(Szo).Numero, "").PadLeft(4, " ") & " -   " & NumEccezionePerRegola & "|"
                End If

            Next
            Dim ar As String() = New String() {"|"}
            Dim Aa As String() = FrasePer.Split(ar, StringSplitOptions.RemoveEmptyEntries)

            ' Walks the entries backwards so the newest draw is listed first under the heading.
            For I As Integer = Aa.Length - 1 To 0 Step -1

                ExpToolTip &= Aa(I) & vbCrLf
            Next

            'pone la freccia
            Dim Pb As New PictureBox
            Pb = PanelQuantidade.Controls("FrecciaRegraPulos")
            Pb.AccessibleDescription = ExpToolTip

            Pb.Visible = True
            Dim Lbdp As New Label

            ' After the loop, NumEccezionePerRegola still holds the count of the last draw. The
            ' arrow is moved above that label, and the label turns red.
            Lbdp = PanelQuantidade.Controls("L" & Format(NumEccezionePerRegola, ""))
            Lbdp.ForeColor = Color.Red
            Pb.Location = New Point(Lbdp.Location.X, Pb.Location.Y)


            ' Shows each histogram value in its label and stores a Portuguese sentence about it in
            ' AccessibleDescription, which the MouseEnter handler displays. Each run of this
            ' method attaches another handler pair to every label.
            For I As Byte = 0 To Vet.Length - 1
                Dim LblPosNum As New Label
                LblPosNum = PanelQuantidade.Controls("L" & I)
                LblPosNum.Text = Vet(I)
                LblPosNum.AccessibleDescription = ScriveToolTipTextRegra(I, Val(LblPosNum.Text))

                AddHandler LblPosNum.MouseEnter, AddressOf MouseSopraLabelRegra_MouseEnter
                AddHandler LblPosNum.MouseLeave, AddressOf MouseEsceDaLabelRegra_MouseLeave
            Next

            ' Once the statistics are shown, the button that opens AssegnaSorteios is disabled.
            ButtonEstatistica.Enabled = False
            Label5.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' X is the exception count and V the number of draws with it. The words are singular only for
    ''' exactly 1. For example, V=1 and X=2 give "Em 1 concurso teve 2 exceções…".
    ''' </summary>
    Public Function ScriveToolTipTextRegra(ByVal X As Byte, ByVal V As Integer) As String
        Dim ToolTipExplicit As String = ""
        Dim concorso As String
        Dim eccezione As String
        If V = 1 Then
            concorso = "concurso"
        Else
            concorso = "concursos"
        End If
        If X = 1 Then
            eccezione = "exceção"
        Else
            eccezione = "exceções"
        End If

        If V > 0 Then
            ToolTipExplicit = "   Em " & V & " " & concorso & " teve " & X & " " & eccezione & " entre as ""Posições nos sorteios"" selecionadas"
        Else
            ToolTipExplicit = "   Em nenhum concurso teve " & X & " " & eccezione & " entre as ""Posições nos sorteios"" selecionadas"
        End If
        Return ToolTipExplicit
    End Function

    Public Sub MouseEsceDaLabelRegra_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneRegra.Text = ""
    End Sub

    Public Sub MouseSopraLabelRegra_MouseEnter(sender As Object, e As EventArgs)

        ' AccessibleName holds the index given in DisegnaQuantidade, so the lookup returns the
        ' hovered label itself.
        Dim Posizione As Byte = Val(sender.AccessibleName)
        Dim LblPosNum As New Label
        LblPosNum = PanelQuantidade.Controls("L" & Posizione)

        LabelDescrizioneRegra.Text = LblPosNum.AccessibleDescription

    End Sub

    ''' <summary>
    ''' Opens a modal window with the arrow's AccessibleDescription, the per-draw list built in
    ''' AssegnaValoriRegra. The Courier New font keeps the padded numbers in columns, and its size
    ''' is scaled by FW.
    ''' </summary>
    Public Sub Pb_Click(sender As Object, e As EventArgs)

        Dim PosizionePezzo As Integer = sender.parent.AccessibleName
        Dim PosRegola As Byte = sender.AccessibleName
        Dim FrasePer As String = sender.AccessibleDescription

        Dim LblPosNum As New Label
        LblPosNum.BorderStyle = BorderStyle.None
        LblPosNum.BackColor = Color.WhiteSmoke
        LblPosNum.Padding = New Padding(15)

        LblPosNum.Text = sender.AccessibleDescription
        LblPosNum.Location = New Point(0, 0)
        LblPosNum.AutoSize = True
        Dim Carattere As New Font("Courier New", 8.25 * ModuleGlobale.FW)
        LblPosNum.Font = Carattere


        Dim Finestra As New Form()
        Finestra.Size = New Size(10, 10)
        Finestra.AutoSize = True
        Finestra.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
        Finestra.Controls.Add(LblPosNum)
        Finestra.WindowState = FormWindowState.Normal
        Finestra.StartPosition = FormStartPosition.CenterScreen
        Finestra.ShowDialog()
        ' A form shown with ShowDialog is only hidden when closed, so it and its font are disposed
        ' here.
        Finestra.Dispose()
        Carattere.Dispose()
    End Sub

    ''' <summary>
    ''' Builds two rows of 35-pixel cells spaced 37 pixels apart. The "Lt" row at y 1 shows the
    ''' count, and the clickable "L" row at y 26 holds the value. The hidden arrow sits below, at y
    ''' 54.
    ''' </summary>
    Public Sub DisegnaQuantidade()
        'Disegna in PanelQuantidade, le lbl delle varie quantità
        Dim StY As Integer = 1
        Dim AltezzaLbl As Integer = 25
        Dim ItY As Integer = 1
        Dim SecondStY As Integer = StY + AltezzaLbl
        Dim LarghezzaLbl As Integer = 35
        Dim AltezzaLblNum As Integer = 25
        Dim DifNun As Integer = 2
        Dim Pb As New PictureBox
        Pb.Name = "FrecciaRegraPulos"
        Pb.Image = My.Resources.freccia
        Pb.Size = New Size(LarghezzaLbl * ModuleGlobale.FW, 16 * ModuleGlobale.FH)
        Pb.SizeMode = PictureBoxSizeMode.CenterImage
        Pb.BorderStyle = BorderStyle.None
        Pb.Cursor = Cursors.Hand
        Pb.Location = New Point(ItY, SecondStY + AltezzaLblNum + 3)
        AddHandler Pb.Click, AddressOf Pb_Click
        Pb.Visible = False
        PanelQuantidade.Controls.Add(Pb)

        'Scrive le lbl delle quantita
        For I As Integer = 0 To ArQuantita.Length - 1

            Dim Lblt As New Label
            Lblt.Name = "Lt" & I
            Lblt.Text = I
            Lblt.Size = New Size(LarghezzaLbl, AltezzaLbl)
            Lblt.Location = New Point(ItY, StY)
            Lblt.AutoSize = False
            Lblt.BorderStyle = BorderStyle.None
            Lblt.BackColor = Color.Transparent
            Lblt.TextAlign = ContentAlignment.MiddleCenter
            PanelQuantidade.Controls.Add(Lblt)

            Dim LblPosNum As New Label
            LblPosNum.Name = "L" & I
            LblPosNum.AccessibleName = I
            LblPosNum.Size = New Size(LarghezzaLbl, AltezzaLblNum)
            LblPosNum.Location = New Point(ItY, SecondStY)
            LblPosNum.AutoSize = False
            LblPosNum.BorderStyle = BorderStyle.FixedSingle
            LblPosNum.BackColor = Color.LightGray
            LblPosNum.TextAlign = ContentAlignment.MiddleCenter
            AddHandler LblPosNum.Click, AddressOf LPosizione_Click
            PanelQuantidade.Controls.Add(LblPosNum)
            ItY += LarghezzaLbl + DifNun
        Next

    End Sub

    ''' <summary>
    ''' Gray cells are counts the active positions cannot reach, so clicks on them are ignored.
    ''' Other cells toggle their ArQuantita entry between 1 (Tomato) and 0 (Bisque).
    ''' </summary>
    Public Sub LPosizione_Click(sender As Object, e As EventArgs)

        Select Case CType(sender.BackColor, Color)
            Case Color.LightGray
            Case Else
                Dim PosizioneQuantita As Byte = Val(sender.AccessibleName)


                If ArQuantita(PosizioneQuantita) = 0 Then
                    ArQuantita(PosizioneQuantita) = 1
                    sender.BackColor = Color.Tomato
                Else
                    ArQuantita(PosizioneQuantita) = 0
                    sender.BackColor = Color.Bisque
                End If
        End Select

    End Sub

    ''' <summary>
    ''' With N active positions a draw can have 0 to N exceptions, so only labels L0 through LN stay
    ''' selectable. For example, 3 active positions leave L0–L3 coloured and turn L4 onward gray.
    ''' Gray entries are forced to 0, and with no active position every cell is gray.
    ''' </summary>
    Public Sub AssegnaQuantidade()

        Dim NumCPosAct As Byte = 0
        For I As Byte = 0 To ModuleGlobale.Pulo.Pulo.Length - 1
            If ModuleGlobale.Pulo.Pulo(I).Attivo = True Then NumCPosAct += 1
        Next

        For I As Byte = 0 To ArQuantita.Length - 1
            Dim LblPosNum As New Label
            LblPosNum = PanelQuantidade.Controls("L" & I)

            If NumCPosAct >= I And NumCPosAct <> 0 Then

                If ArQuantita(I) = 1 Then
                    LblPosNum.BackColor = Color.Tomato
                Else
                    LblPosNum.BackColor = Color.Bisque
                End If
                LblPosNum.Cursor = Cursors.Hand

            Else

                LblPosNum.BackColor = Color.LightGray
                ArQuantita(I) = 0
                LblPosNum.Cursor = Cursors.Default

            End If

        Next


    End Sub

    ''' <summary>
    ''' Writes the working copy back to the global rule and lists the selected counts in the main
    ''' form's label. "1,3," is trimmed by Mid to "1,3". The label is empty when nothing is
    ''' selected.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Lotofacil.LabelRegraPulo.Text = ""
        For I As Byte = 0 To ArQuantita.Length - 1
            ModuleGlobale.RegrasPulo.Quantita(I) = ArQuantita(I)
            If ArQuantita(I) = 1 Then Lotofacil.LabelRegraPulo.Text &= I & ","
        Next

        If Lotofacil.LabelRegraPulo.Text <> "" Then
            Lotofacil.LabelRegraPulo.Text = Mid(Lotofacil.LabelRegraPulo.Text, 1, Lotofacil.LabelRegraPulo.Text.Length - 1)
        End If
        Lotofacil.ToolTipLabelRegra.SetToolTip(Lotofacil.LabelRegraPulo, Lotofacil.LabelRegraPulo.Text)
        Lotofacil.ControllaRegraPulo()
    End Sub

    Private Sub ButtonEstatistica_Click(sender As Object, e As EventArgs) Handles ButtonEstatistica.Click
        ' Records this form's name in FormArrivo before showing AssegnaSorteios.
        AssegnaSorteios.FormArrivo = Me.Name
        AssegnaSorteios.Show()
    End Sub

End Class
