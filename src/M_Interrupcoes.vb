' Implements a gap filter for a 25-number board: a sorted set of numbers is scored by how many
' separate runs of absent numbers it leaves between 1 and 25, and a flag array indexed by that
' score says which scores are wanted. DesenharInterrupcoes builds one clickable label per score on
' Lotofacil.PanelInterrupcoes, AssegnaInterrupcoes colours them from the flags, and Lintp_Click
' toggles a flag. AssegnaValoriInterrupcoes counts past draws per score and fills the hover texts,
' while ElaboraInterrupcoes and VerificaFiltriInterrupcoes apply the flags once
' ControllaInterrupcoes has set Ativo. The flag array must be allocated by
' DesinharVariaveisInterrupcoes before the other routines index it.
Imports System.Drawing
Imports System.Windows.Forms
Module M_Interrupcoes
    Structure TipoInterrupcoes
        ''' <summary>
        ''' Set by ControllaInterrupcoes to True when any flag is nonzero; the filters do nothing
        ''' while it is False.
        ''' </summary>
        Dim Ativo As Boolean
        ''' <summary>
        ''' One flag per gap score, indexed by the score; 0 means not selected and Lintp_Click
        ''' stores 1 for selected.
        ''' </summary>
        Dim Interrupcoes() As Byte
        ''' <summary>
        ''' False until AssegnaValoriInterrupcoes has run once on the current labels, so the mouse
        ''' handlers are attached only once.
        ''' </summary>
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Interrupcoes As TipoInterrupcoes
    ''' <summary>
    ''' Thirty-one counters indexed by interior gap count, filled only by CriarArTeste.
    ''' </summary>
    Dim ar(30) As Integer


    Sub InicioInterrupcoes()
        ' The labels must exist before AssegnaInterrupcoes looks them up by name, so drawing comes
        ' first.
        DesenharInterrupcoes()
        AssegnaInterrupcoes()
    End Sub
    Sub DesinharVariaveisInterrupcoes()
        ' Upper bound 10 gives indexes 0 to 10, one per score label, and discards any previous
        ' flags.
        ReDim Interrupcoes.Interrupcoes(10)
    End Sub

    Sub DesenharInterrupcoes()
        Dim LA As Integer = 1
        Dim AL As Integer = 1
        Dim Lx As Integer = 40
        Dim Ay As Integer = 25
        Dim Spacex As Integer = 10

        ' The arrow starts hidden in a third row at y = 1 + 25 + 25 = 51;
        ' AssegnaValoriInterrupcoes shows it and moves it under the latest draw's score.
        Dim Prc As New PictureBox
        Prc.Name = "FrecciaIntp"
        Prc.Image = My.Resources.freccia
        Prc.Size = New Size(Lx, Ay)
        Prc.SizeMode = PictureBoxSizeMode.CenterImage
        Prc.BorderStyle = BorderStyle.None
        Prc.Cursor = Cursors.Hand
        Prc.Location = New Point(LA, AL + Ay + Ay)
        AddHandler Prc.Click, AddressOf Lotofacil.Pb_Click
        Prc.Visible = False
        Lotofacil.PanelInterrupcoes.Controls.Add(Prc)

        ' Reset so the next AssegnaValoriInterrupcoes attaches mouse handlers to the freshly built
        ' labels.
        Interrupcoes.EstatisticaBaixada = False
        For N As Byte = 0 To (Interrupcoes.Interrupcoes.Length) - 1
            Dim Lbm As New Label
            Lbm.Text = N
            Lbm.TextAlign = ContentAlignment.MiddleCenter
            Lbm.AutoSize = False
            Lbm.Size = New Size(Lx, Ay)
            Lbm.Location = New Point(LA, AL)
            Lotofacil.PanelInterrupcoes.Controls.Add(Lbm)

            Dim Lin As New Label
            ' The name lets later code fetch the label from Controls by key, and AccessibleName
            ' keeps N so the handlers can recover the index from the sender.
            Lin.Name = "Intp" & N
            Lin.AccessibleName = N
            Lin.BorderStyle = BorderStyle.FixedSingle
            Lin.TextAlign = ContentAlignment.MiddleCenter
            Lin.AutoSize = False
            Lin.Size = New Size(Lx, Ay)
            Lin.Location = New Point(LA, AL + Ay)
            Lin.Cursor = Cursors.Hand
            AddHandler Lin.Click, AddressOf Lintp_Click
            Lotofacil.PanelInterrupcoes.Controls.Add(Lin)
            ' Columns step by 50 pixels, giving x = 1, 51, 101 and so on.
            LA = LA + (Lx + Spacex)
        Next
    End Sub

    Sub AssegnaInterrupcoes()
        For N As Byte = 0 To (Interrupcoes.Interrupcoes.Length) - 1
            Dim Lin As New Label
            Lin = Lotofacil.PanelInterrupcoes.Controls("Intp" & Format(N, ""))
            ' Tomato marks a selected score and Bisque an unselected one, the same colours
            ' Lintp_Click uses.
            If Interrupcoes.Interrupcoes(N) > 0 Then
                Lin.BackColor = Color.Tomato
            Else
                Lin.BackColor = Color.Bisque
            End If
            Lin.Cursor = Cursors.Hand
        Next
    End Sub
    Sub AssegnaValoriInterrupcoes()
        Dim Testo As String
        Dim TestoElenco As String
        Try
            If Not IsNothing(Sorteios) Then
                Testo = "Espaços dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
                TestoElenco = ""
                ' Clears the previous counts so repeated calls start from zero.
                For x As Byte = 0 To (Interrupcoes.Interrupcoes.Length) - 1
                    Dim L As New Label
                    L = Lotofacil.PanelInterrupcoes.Controls("Intp" & Format(x, ""))
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next

                ' Conto quanti spazi intercorrono tra i numeri del sorteio
                '################################################################################
                Dim Interv As Byte
                For N = 0 To Sorteios.Length - 1
                    ' Only draws accepted by AssegnaNumeroSorteioBenete are counted.
                    If AssegnaNumeroSorteioBenete(Sorteios(N).Numero) Then
                        Interv = 0
                        Dim PreSuc As Byte = 0
                        For X As Byte = 0 To Sorteios(N).Colonna.Length - 1
                            ' A gap opens when the next number is more than one past the previous
                            ' one; starting PreSuc at 0 counts a gap before the first number when
                            ' 1 is missing.
                            If Sorteios(N).Colonna(X) - 1 > PreSuc Then Interv = Interv + 1
                            PreSuc = Sorteios(N).Colonna(X)
                        Next
                        ' Numbers after the last one form a final gap. Example: 1 to 15 scores 1,
                        ' while 2 and 4 to 17 score 3 (before 2, at 3, after 17).
                        If PreSuc <> 25 Then Interv = Interv + 1

                        Dim LMis As New Label
                        LMis = Lotofacil.PanelInterrupcoes.Controls("Intp" & Format(Interv, ""))
                        ' The label text doubles as the running count for this score, and
                        ' ScriveToolTipTextInterrupcoes later reads it back with Val.
                        LMis.Text = AssegnaValoreLabel(LMis.Text)

                        ' True only for the last UltimosConc entries: with 100 draws and
                        ' UltimosConc = 10, N runs from 90 to 99.
                        If N + Lotofacil.UltimosConc >= Sorteios.Length Then
                            TestoElenco = TestoElenco & Format(Sorteios(N).Numero, "").PadLeft(4, " ") &
                                            " -   " & Format(Interv, "").PadLeft(2, " ") & "|"
                        End If
                    End If
                Next
                Dim Pipe() As String = {"|"}
                ' Walking the split pieces backwards lists the last array entry first in the text.
                Dim lis() As String = TestoElenco.Split(Pipe, StringSplitOptions.RemoveEmptyEntries)
                For i As Integer = lis.Length - 1 To 0 Step -1
                    Testo = Testo & lis(i) & vbCrLf
                Next
                Dim Frm As New PictureBox
                Frm = Lotofacil.PanelInterrupcoes.Controls("FrecciaIntp")
                Frm.AccessibleDescription = Testo
                Frm.Visible = True
                Dim Lcl As New Label
                ' Interv still holds the score of the last counted draw, so that label turns red
                ' and the arrow moves to its x position; with no counted draw it stays 0.
                Lcl = Lotofacil.PanelInterrupcoes.Controls("Intp" & Format(Interv, ""))
                Lcl.ForeColor = Color.Red
                Frm.Location = New Point(Lcl.Location.X, Frm.Location.Y)
                For N As Byte = 0 To (Interrupcoes.Interrupcoes.Length) - 1
                    Dim Lin As New Label
                    Lin = Lotofacil.PanelInterrupcoes.Controls("Intp" & Format(N, ""))
                    Lin.AccessibleDescription = ScriveToolTipTextInterrupcoes(N)
                    ' Handlers are added only on the first run after the labels are built, since
                    ' adding them again would make each one fire twice.
                    If Not Interrupcoes.EstatisticaBaixada Then
                        AddHandler Lin.MouseEnter, AddressOf MouseSopraLabelInterrupcoes_MouseEnter
                        AddHandler Lin.MouseLeave, AddressOf MouseEsceDaLabelInterrupcoes_MouseLeave
                    End If
                Next
                Interrupcoes.EstatisticaBaixada = True
            End If     'If Not IsNothing(Sorteios) 
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Public Sub MouseEsceDaLabelInterrupcoes_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Lotofacil.LabelDescrizionePulosInterrupcoes.Text = ""
    End Sub
    Public Sub MouseSopraLabelInterrupcoes_MouseEnter(ByVal sender As Label, ByVal e As EventArgs)
        Try
            ' The index comes from the AccessibleName set in DesenharInterrupcoes.
            Dim n As Byte = Val(sender.AccessibleName)
            Dim Pb As New Label
            Pb = Lotofacil.PanelInterrupcoes.Controls("Intp" & Format(n, ""))
            ' Blank text means the statistics were never computed for this label, so the
            ' description is cleared instead.
            If Trim(Pb.Text) <> "" Then
                Lotofacil.LabelDescrizionePulosInterrupcoes.Text = Pb.AccessibleDescription
            Else
                Lotofacil.LabelDescrizionePulosInterrupcoes.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub


    Public Function ScriveToolTipTextInterrupcoes(ByVal x As Byte) As String
        Dim Testo As String = ""

        Dim lb As New Label
        lb = Lotofacil.PanelInterrupcoes.Controls("Intp" & Format(x, ""))
        Dim QuanteVolte As Integer = 0
        If Trim(lb.Text) <> "" Then
            QuanteVolte = Val(lb.Text)
        Else
            ' A blank label is set to show 0, so every score displays a count after
            ' AssegnaValoriInterrupcoes.
            lb.Text = 0
        End If
        Dim CC As String
        If QuanteVolte = 1 Then CC = "concurso" Else CC = "concursos"
        Dim SS As String
        If x = 1 Then SS = " espaço" Else SS = " espaços"
        If QuanteVolte = 0 Then
            ' Example: x = 3 with label text 2 gives "   Em 2 concursos teve 3 espaços"; the
            ' singular words are used for a count of 1 and for x = 1.
            Testo = "   Em nenhum concurso teve " & x & SS
        Else
            Testo = "   Em " & QuanteVolte & " " & CC & " teve " & x & SS
        End If
        Return Testo
    End Function
    Sub Lintp_Click(ByVal sender As Label, ByVal e As EventArgs)
        ' AccessibleName holds the score index. The click toggles that flag between 0 and 1 and
        ' recolours the label to match.
        Dim ID As Byte = sender.AccessibleName
        'Attivazione
        If Interrupcoes.Interrupcoes(ID) > 0 Then
            Interrupcoes.Interrupcoes(ID) = 0 'Disattivo
            sender.BackColor = Color.Bisque
        Else
            Interrupcoes.Interrupcoes(ID) = 1   'Attivo
            sender.BackColor = Color.Tomato
        End If
        ' Marks the settings as changed and rechecks the filter state through
        ' M_ControllaInterrupcoes.
        SistemaModificatoLF = True
        M_ControllaInterrupcoes()
    End Sub

    Public Function ControllaInterrupcoes() As Boolean
        ControllaInterrupcoes = False
        Interrupcoes.Ativo = False
        ' Scans every flag without stopping early; Ativo and the result become True if any flag is
        ' nonzero and stay False otherwise.
        For X As Byte = 0 To (Interrupcoes.Interrupcoes.Length) - 1
            If Interrupcoes.Interrupcoes(X) > 0 Then
                Interrupcoes.Ativo = True
                ControllaInterrupcoes = True
            End If
        Next
        Return ControllaInterrupcoes
    End Function

    ''' <summary>
    ''' True keeps the bet. It is dropped only when CbSoltaza is unchecked, the filter is active and
    ''' the bet's gap count is not selected. Col must be in ascending order.
    ''' </summary>
    Public Function ElaboraInterrupcoes(ByVal Col() As Byte) As Boolean
        ElaboraInterrupcoes = True
        If Lotofacil.CbSoltaza.Checked = False Then
            If Interrupcoes.Ativo = True Then
                ' Same scoring as AssegnaValoriInterrupcoes: {1,2,3,10} gives 2, one gap from 4 to
                ' 9 and one after 10.
                Dim Interv As Byte = 0
                Dim PreSuc As Byte = 0
                For X As Byte = 0 To Col.Length - 1
                    If Col(X) - 1 > PreSuc Then Interv = Interv + 1
                    PreSuc = Col(X)
                Next
                If PreSuc <> 25 Then Interv = Interv + 1

                If Interrupcoes.Interrupcoes(Interv) = 0 Then
                    ElaboraInterrupcoes = False
                End If
            End If
        End If
    End Function


    Public Sub SalvaInterrupcoes(ByVal SW As System.IO.StreamWriter)
        ' A header line followed by one digit per flag, such as 00100000000 when only score 2 is
        ' selected. Each flag must be a single digit for CaricaInterrupcoes to read it back.
        SW.WriteLine("Espaços")
        Dim Stringona As String = ""
        For x As Byte = 0 To (Interrupcoes.Interrupcoes.Length) - 1
            Stringona = Stringona & Format(Interrupcoes.Interrupcoes(x), "")
        Next
        SW.WriteLine(Stringona)
    End Sub


    Public Sub CaricaInterrupcoes(ByRef SR As System.IO.StreamReader, ByVal NumFile As Integer, ByRef SS1 As String)
        ' When NumFile is 80 or more, the section written by SalvaInterrupcoes is read; below
        ' that, all flags are cleared.
        If NumFile >= 80 Then
            ' The header line goes through AdicionaSS1 just like the data line, and both results
            ' are appended to SS1.
            Dim LL As String = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(LL)
            LL = SR.ReadLine
            SS1 = SS1 & AdicionaSS1(LL)
            ' One character per flag, in index order.
            For X As Byte = 0 To LL.Length - 1
                Interrupcoes.Interrupcoes(X) = Val(LL(X))
            Next
        Else
            For X As Byte = 0 To (Interrupcoes.Interrupcoes.Length) - 1
                Interrupcoes.Interrupcoes(X) = 0
            Next
        End If
    End Sub
    Public Function VerificaFiltriInterrupcoes(ByVal ColSorteio() As Byte) As String
        Dim Testata As String = ""
        ' Reports only when the filter is active and the draw's score is not selected; unlike
        ' ElaboraInterrupcoes it ignores CbSoltaza. Otherwise it returns an empty string.
        If Interrupcoes.Ativo = True Then
            Dim Interv As Byte = 0
            Dim PreSuc As Byte = 0
            For X As Byte = 0 To ColSorteio.Length - 1
                If ColSorteio(X) - 1 > PreSuc Then Interv = Interv + 1
                PreSuc = ColSorteio(X)
            Next
            If PreSuc <> 25 Then Interv = Interv + 1
            If Interrupcoes.Interrupcoes(Interv) = 0 Then
                Testata = Testata & "Espaços: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Interrupcoes.Interrupcoes) & " - No Sorteio saiu " & Format(Interv, "") & vbCrLf
            End If
        End If
        Return Testata
    End Function
    Public Sub FineTeste()

    End Sub
    Public Sub CriarArTeste(ByVal col() As Byte)
        Dim Interv As Byte = 0
        ' Starts from the first element, so col must not be empty. Unlike the other scorings, no
        ' gap before the first or after the last number is counted, so {1,3,5} gives 2 here.
        Dim PreSuc As Byte = col(0)
        For N As Byte = 1 To col.Length - 1
            If col(N) - 1 > PreSuc Then Interv = Interv + 1
            PreSuc = col(N)
        Next
        ar(Interv) += 1
    End Sub
End Module
