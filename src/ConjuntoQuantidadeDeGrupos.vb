''' <summary>
''' Builds a form that counts, for one conjunto chosen through NumeroConjunto, how many of its
''' groups had all their flagged numbers drawn in each entry of Sorteios. It shows the resulting
''' histogram as clickable labels and turns the user's selection into a compact text. NumeroConjunto
''' and ProArQuantidades must be set before Load, because the Load handler runs CreaDictionary,
''' which reads both, and then DisegnaDictionary, which draws what CreaDictionary built.
''' DictQuantidades (key = groups found, value = number of draws) and ArQuantidades (1 = selected)
''' are parallel: position i in the array belongs to the i-th key in ascending order, and every
''' handler walks the dictionary with a counter to keep them aligned. ButtonOk writes the selection
''' back as comma-separated keys and ranges such as "3&gt;5,8".
''' </summary>
Public Class ConjuntoQuantidadeDeGrupos
    Dim Conj As Integer
    Dim DictQuantidades As SortedDictionary(Of Integer, Integer) = New SortedDictionary(Of Integer, Integer)
    ''' <summary>
    ''' One flag per histogram entry, 1 when its label is selected (Tomato) and 0 otherwise; it is
    ''' sized in CreaDictionary.
    ''' </summary>
    Dim ArQuantidades() As Byte = Nothing
    ''' <summary>
    ''' Selection text read by CreaDictionary and written by ButtonOk_Click: comma-separated keys or
    ''' inclusive ranges written as low&gt;high.
    ''' </summary>
    Dim StringaQuantidades As String = ""
    ''' <summary>
    ''' Histogram key of the last draw in Sorteios; its label gets red text.
    ''' </summary>
    Dim UltimoC As Integer

    Public Structure TipoDictsomas
        Public Key As Integer
        Public Value As Integer
    End Structure
    ''' <summary>
    ''' Ascending key/count pairs, including the zero-count keys added by AggiornaLista, from which
    ''' DictQuantidades and ArQuantidades are rebuilt.
    ''' </summary>
    Dim ListDict As New List(Of TipoDictsomas)

    Public WriteOnly Property NumeroConjunto As Integer
        Set(value As Integer)
            Conj = value
        End Set
    End Property

    Public Property ProArQuantidades As String
        Get
            Return StringaQuantidades
        End Get
        Set(value As String)
            StringaQuantidades = value
        End Set
    End Property

    Private Sub ConjuntoQuantidadeDeGrupos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CreaDictionary()

        DisegnaDictionary()
    End Sub

    Public Sub DisegnaDictionary()
        Dim Larg, Alt, Lt, Ll, Hl, Sx, Sy, i As Integer

        Larg = 5
        Alt = 5
        Lt = 35
        Ll = 20
        Hl = 16
        Sx = 3
        Sy = 5
        i = 0

        ' Each entry gets a header label with the key and, below it, a value label with the count;
        ' columns advance by Lt + Sx = 38 pixels and wrap to a row Hl + Ll + Sy = 41 pixels lower
        ' when the next column would pass the panel width.
        For Each D As KeyValuePair(Of Integer, Integer) In DictQuantidades
            Dim Z As New Label
            Z.Name = "Lt" & D.Key
            Z.Text = D.Key
            Z.TextAlign = ContentAlignment.MiddleCenter
            Z.Location = New Point(Larg, Alt)
            Z.Size = New Size(Lt, Hl)
            PanelDict.Controls.Add(Z)

            Dim Lb As New Label
            ' The name L plus the key is how the click and clear handlers find this label again in
            ' PanelDict.Controls.
            Lb.Name = "L" & D.Key
            ' The index i, read back with Val in LabQuant_Click, ties this label to
            ' ArQuantidades(i).
            Lb.AccessibleName = i ' racchiude il valore per chiave
            Lb.Text = D.Value
            Lb.TextAlign = ContentAlignment.MiddleCenter
            Lb.BorderStyle = BorderStyle.FixedSingle
            If ArQuantidades(i) = 0 Then
                Lb.BackColor = Color.Bisque
            Else
                Lb.BackColor = Color.Tomato
            End If
            If D.Key = UltimoC Then
                Lb.ForeColor = Color.Red
            Else
                Lb.ForeColor = Color.Black
            End If

            Lb.Location = New Point(Larg, Alt + Hl)
            Lb.Size = New Size(Lt, Ll)
            Lb.Cursor = Cursors.Hand
            ' This is the text MouseEnter copies into LabelDescrizione, so hovering shows it
            ' without a ToolTip control.
            Lb.AccessibleDescription = ScriveToolTipTextConjuntoQuantidades(D)

            AddHandler Lb.Click, AddressOf LabQuant_Click
            AddHandler Lb.MouseEnter, AddressOf MouseSopraLabelConjuntoQuantidades_MouseEnter
            AddHandler Lb.MouseLeave, AddressOf MouseEsceDaLabelConjuntoQuantidades_MouseLeave

            PanelDict.Controls.Add(Lb)
            Larg += (Lt + Sx)
            If Larg + Lt + Sx > PanelDict.Width Then
                Larg = 5
                Alt += (Hl + Ll + Sy)
            End If
            i += 1
        Next
        Dim nuovoCodice As New Label
        nuovoCodice.Location = New Point(5, Alt + Hl + Ll + Sy)
        nuovoCodice.Size = New Size(Lt, Ll)
        PanelDict.Width += 20
    End Sub

    Public Sub MouseEsceDaLabelConjuntoQuantidades_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizione.Text = ""
    End Sub

    Public Sub MouseSopraLabelConjuntoQuantidades_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' sender is late-bound, so the control raising the event must expose
            ' AccessibleDescription; any exception is passed to InviaEmailErrori.
            LabelDescrizione.Text = sender.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Portuguese hover text for one key/count pair, choosing singular or plural for
    ''' both nouns and a separate sentence when the count is zero; key 4 with count 1 gives "Em 1
    ''' concurso ... foi de 4 pontos".
    ''' </summary>
    Public Function ScriveToolTipTextConjuntoQuantidades(D As KeyValuePair(Of Integer, Integer)) As String
        Dim Sp, Risposta, Punti As String

        If D.Value = 1 Then
            Sp = " concurso"
        Else
            Sp = " concursos"
        End If

        If D.Key = 1 Then
            Punti = " ponto"
        Else
            Punti = " pontos"
        End If

        If D.Value = 0 Then
            Risposta = "Em nenhum concurso a somas das dezenas sorteadas, de todos os grupos do conjunto, foi de " & D.Key & Punti
        Else
            Risposta = "Em " & D.Value & Sp & " a soma das dezenas sorteadas, de todos os grupos do conjunto, foi de " & D.Key & Punti
        End If

        ScriveToolTipTextConjuntoQuantidades = Risposta
    End Function

    ''' <summary>
    ''' Three modes share the index stored in AccessibleName: Shift selects a contiguous run, Ctrl
    ''' toggles one entry, and a plain click leaves only the clicked entry selected.
    ''' </summary>
    Public Sub LabQuant_Click(sender As Object, e As EventArgs)
        Dim Ind As Integer
        Ind = Val(sender.AccessibleName)

        Try
            '
            '   Se Shift + Click
            '
            If My.Computer.Keyboard.ShiftKeyDown = True Then
                ' min becomes the first selected index; with nothing selected it stays -1, so the
                ' range below runs from index 0 to the clicked one. Example: index 2 selected,
                ' Shift-click on index 5 selects 2 to 5 and clears the rest.
                Dim min As Integer = -1
                For i As Integer = 0 To ArQuantidades.Length - 1
                    If ArQuantidades(i) = 1 Then
                        min = i
                        Exit For
                    End If
                Next
                If min = -1 Then
                    ArQuantidades(Ind) = 1
                    sender.BackColor = Color.Tomato
                End If
                Dim C As Integer = 0
                For Each D As KeyValuePair(Of Integer, Integer) In DictQuantidades
                    Dim Z As New Label
                    Z = PanelDict.Controls.Item("L" & D.Key)
                    If C >= Math.Min(min, Ind) And C <= Math.Max(min, Ind) Then
                        Z.BackColor = Color.Tomato
                        ArQuantidades(C) = 1
                    Else
                        Z.BackColor = Color.Bisque
                        ArQuantidades(C) = 0
                    End If
                    C += 1
                Next
            ElseIf My.Computer.Keyboard.CtrlKeyDown = True Then

                If ArQuantidades(Ind) = 0 Then
                    ArQuantidades(Ind) = 1
                    sender.BackColor = Color.Tomato
                Else
                    ArQuantidades(Ind) = 0
                    sender.BackColor = Color.Bisque
                End If
            Else
                Dim n As Integer = 0
                For Each D As KeyValuePair(Of Integer, Integer) In DictQuantidades
                    Dim Z As New Label
                    Z = PanelDict.Controls.Item("L" & D.Key)
                    Z.BackColor = Color.Bisque
                    ArQuantidades(n) = 0
                    n += 1
                Next
                ArQuantidades(Ind) = 1
                sender.BackColor = Color.Tomato
            End If
            ' Every change of selection raises the shared SistemaModificatoLF flag.
            SistemaModificatoLF = True
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Tallies, over all draws, how many groups of the chosen conjunto were found, then rebuilds
    ''' DictQuantidades and ArQuantidades from ListDict and restores the selection from
    ''' StringaQuantidades.
    ''' </summary>
    Public Sub CreaDictionary()

        Dim St2, St3 As String
        Dim Pt As Integer
        St2 = "Quantidade de grupos dos ultimos " & Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
        St3 = ""

        For i As Integer = 0 To Sorteios.Length - 1
            Pt = 0
            For y As Integer = 0 To Conjuntos.Conjuntos(Conj).Grupos.Length - 1
                '
                '   Per ogni valore del gruppo
                '
                For cc As Byte = 0 To Conjuntos.Conjuntos(Conj).Grupos(y).NumeriCond.Length - 1
                    ' NumeriCond(cc) = 1 flags number cc + 1; one flagged number missing from
                    ' Colonna jumps to NonTrovati and skips Pt += 1, while a group with no flagged
                    ' numbers always counts.
                    If Conjuntos.Conjuntos(Conj).Grupos(y).NumeriCond(cc) = 1 Then
                        Dim CCx As Byte = cc + 1
                        If Array.IndexOf(Sorteios(i).Colonna, CCx) = -1 Then
                            '
                            '   se il sorteio non contienie uno dei valori
                            '
                            GoTo NonTrovati
                        End If
                    End If
                Next
                Pt += 1
NonTrovati:
            Next
            If Not DictQuantidades.ContainsKey(Pt) Then
                DictQuantidades.Add(Pt, 1)
            Else
                DictQuantidades(Pt) += 1
            End If
            '
            '       Coteggia il numero di grupi dell'ultimo concorso
            '
            If i = Sorteios.Length - 1 Then
                UltimoC = Pt
            End If
            '
            ' Riempe la stringa per il aiuto dei gruppi
            '
            If (i + Lotofacil.UltimosConc) >= Sorteios.Length Then
                ' Only the last UltimosConc draws satisfy i + UltimosConc >= Length; each adds the
                ' draw number padded to four characters, a dash and Pt, ended by |.
                St3 = St3 & Format(Sorteios(i).Numero, "").PadLeft(4, " "c) & " -   " & Pt & "|"
            End If
        Next
        '
        '   Crea aiuto per i grupi, mostra l esito del sorteio
        '
        Dim Sep() As String = {"|"}
        Dim Matrice() As String = St3.Split(Sep, StringSplitOptions.RemoveEmptyEntries)

        ' Walking the pieces backward lists the newest draw first in the help text shown by
        ' PbSeta_Click.
        For Tmr As Integer = Matrice.Length - 1 To 0 Step -1
            St2 = St2 & Matrice(Tmr) & vbCrLf
        Next

        PbSeta.AccessibleDescription = St2
        '
        '   svuota la lista
        '
        ListDict.Clear()

        ' Each real key is followed by AggiornaLista filling the missing keys after it with zero
        ' counts, so ListDict stays ascending; with counts {3:5, 5:2} and a last Pt of 5 it holds
        ' 3, 4, 5 and then 6 through 16.
        For Each D As KeyValuePair(Of Integer, Integer) In DictQuantidades
            Dim Voce As TipoDictsomas
            Voce.Key = D.Key
            Voce.Value = D.Value

            ListDict.Add(Voce)
            AggiornaLista(D.Key + 1, Pt)
        Next

        ' The dictionary is refilled from ListDict so zero-count keys also get labels, and
        ' ArQuantidades is sized to the same count.
        DictQuantidades.Clear()
        ReDim ArQuantidades(ListDict.Count - 1)

        If StringaQuantidades <> "" Then
            Dim Separatori() As String = {","}
            Dim Quantidade() As String = StringaQuantidades.Split(Separatori, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To ListDict.Count - 1
                ArQuantidades(i) = 0
                DictQuantidades.Add(ListDict(i).Key, ListDict(i).Value)

                For y As Integer = 0 To Quantidade.Length - 1
                    ' An entry "low>high" selects every key in that inclusive range and a plain
                    ' entry selects the equal key; with "3>5,8" keys 3, 4, 5 and 8 are marked.
                    If Quantidade(y).Contains(">") Then
                        Dim SpCon() As String = Quantidade(y).Split(">"c)
                        If ListDict(i).Key >= Val(SpCon(0)) And ListDict(i).Key <= Val(SpCon(1)) Then
                            ArQuantidades(i) = 1
                        End If
                    Else
                        If ListDict(i).Key = Val(Quantidade(y)) Then
                            ArQuantidades(i) = 1

                        End If
                    End If
                Next
            Next
            ' The dictionary is already refilled here, so the loop below must not run as well, or
            ' Add would fail on duplicate keys.
            Exit Sub
        End If

        ' With no saved selection every entry starts unselected.
        For i As Integer = 0 To ListDict.Count - 1
            DictQuantidades.Add(ListDict(i).Key, ListDict(i).Value)
            ArQuantidades(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Adds Key with count 0 when DictQuantidades lacks it and recurses to Key + 1; it stops at the
    ''' first existing key or after adding a key above Inc + 10, so the last key added is at most
    ''' Inc + 11.
    ''' </summary>
    Public Sub AggiornaLista(Key As Integer, Inc As Integer)
        If Not DictQuantidades.ContainsKey(Key) Then
            '
            '   se la Key non esiste la crea a aggiunge alla lista
            '
            Dim Voce As TipoDictsomas
            Voce.Key = Key
            Voce.Value = 0
            ListDict.Add(Voce)
            If Key <= Inc + 10 Then
                AggiornaLista(Key + 1, Inc)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns runs of adjacent selected positions into "Min" or "Min&gt;Max" parts: an unselected
    ''' entry closes the current run, and the check after the loop closes a run reaching the last
    ''' key. Example: keys 3 to 8 with 3, 4, 5 and 8 selected give "3&gt;5,8".
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Dim Min As Integer = -1
        Dim Max As Integer = -1
        Dim RispostaOk As String = ""
        Dim Temp As Integer = 0
        Dim Set1 As Integer = 0

        For Each D As KeyValuePair(Of Integer, Integer) In DictQuantidades
            If ArQuantidades(Temp) = 1 Then
                If Min = -1 Then
                    Min = D.Key
                    Set1 += 1
                Else
                    Max = D.Key
                    Set1 += 1
                End If
            Else
                If Min <> -1 Then
                    If Set1 = 1 Then
                        RispostaOk = RispostaOk & Min & ","
                    Else
                        RispostaOk = RispostaOk & Min & ">" & Max & ","
                    End If
                    Set1 = 0
                    Min = -1
                    Max = -1
                End If
            End If
            Temp += 1
        Next
        If Set1 <> 0 Then
            If Min <> -1 And Max <> -1 Then
                RispostaOk = RispostaOk & Min & ">" & Max & ","
            ElseIf Min <> -1 And Max = -1 Then
                RispostaOk = RispostaOk & Min & ","
            End If
        End If
        ' The trailing comma is cut with Mid, and no selection yields an empty string.
        StringaQuantidades = If(RispostaOk = "", "", Mid(RispostaOk, 1, RispostaOk.Length - 1))
    End Sub

    ''' <summary>
    ''' Clears every label and flag; StringaQuantidades changes only when ButtonOk_Click runs.
    ''' </summary>
    Private Sub LinkLabelLimpar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimpar.LinkClicked
        Dim Temp As Integer = 0
        For Each D As KeyValuePair(Of Integer, Integer) In DictQuantidades
            Dim Z As New Label
            Z = PanelDict.Controls.Item("L" & D.Key)
            Z.BackColor = Color.Bisque
            ArQuantidades(Temp) = 0
            Temp += 1
        Next
    End Sub

    ''' <summary>
    ''' Shows the help text stored in PbSeta's AccessibleDescription in a modal tool window that
    ''' sizes itself to the label.
    ''' </summary>
    Private Sub PbSeta_Click(sender As Object, e As EventArgs) Handles PbSeta.Click
        '
        '   apre finestra di aiuto per i gruppi vedendo IL totale degli ultimi concorsi
        '
        Dim LabCC As New Label
        LabCC.BorderStyle = BorderStyle.None
        LabCC.BackColor = Color.WhiteSmoke
        LabCC.Padding = New Padding(15)
        LabCC.Text = sender.AccessibleDescription
        LabCC.Location = New Point(0, 0)
        LabCC.AutoSize = True
        ' A monospaced font keeps the padded draw numbers aligned; its size is scaled by FW.
        LabCC.Font = New Drawing.Font("Courier New", 8.25 * FW)
        Dim F As New Form
        With F
            .Size = New Size(10, 10)
            .AutoSize = True
            .FormBorderStyle = FormBorderStyle.FixedToolWindow
            .Controls.Add(LabCC)
            .WindowState = FormWindowState.Normal
            .StartPosition = FormStartPosition.CenterScreen
        End With

        F.ShowDialog()
        ' The font is taken before the form is disposed so it can be disposed separately
        ' afterwards.
        Dim Fnt As Drawing.Font = LabCC.Font
        F.Dispose()
        Fnt.Dispose()
    End Sub
End Class
