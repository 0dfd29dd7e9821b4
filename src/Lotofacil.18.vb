' Filters lottery columns by CSN index, which is a column's 1-based line number in
' basedadoscsn.csn after each number is turned into a letter. ListaCsn caches those lines, and
' both ElaboraCsn and AssegnaIdSorteiosCsn look indices up in it. The three pairs of range text
' boxes write their text straight into CSN.GruppiLiberi, and ControllaCsnLiberi and
' ControllaCsnDeterm set the Attivo flags that ElaboraCsn (pass or fail) and VerificaFiltriCSN
' (reason text) read. AssegnaValoriCSNGruppi counts, over the draw span chosen with the two
' NumericUpDowns, how many draws already stamped with an Id fall in each range. The file also
' handles the nove fora filter toggle and builds the column of digit labels.
Imports System.Deployment.Application
Imports System.Deployment.Internal
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.IO.Compression
Imports Microsoft.Win32

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lines of basedadoscsn.csn in file order, so the string at position K has CSN index K + 1. It
    ''' is filled by CaricaListaCsn, and ElaboraCsn and AssegnaIdSorteiosCsn load it only while it
    ''' is empty.
    ''' </summary>
    Public ListaCsn As New List(Of String)


    ''' <summary>
    ''' Reads Sorteios(K).Id, so draws need their indices from AssegnaIdSorteiosCsn first. Ranges
    ''' are inclusive at both ends.
    ''' </summary>
    Public Sub AssegnaValoriCSNGruppi()
        If IO.File.Exists(PercorsoFileProgramma & "\basedadoscsn.csn") And IsNothing(ModuleGlobale.Sorteios) = False Then
            LLCsnAtualizarEstatistica.Enabled = True
            Dim ContSuperi1 As Integer = 0
            Dim ContSuperi2 As Integer = 0
            Dim ContSuperi3 As Integer = 0

            ' The NumericUpDowns hold 1-based draw numbers and the array is 0-based. For example,
            ' a span of 1 to 300 visits Sorteios(0) through Sorteios(299).
            For K As Integer = NUDcsnIn.Value - 1 To NUDcsnFim.Value - 1 Step 1
                ' A group counts only when both of its bounds are numeric. A group with one bound
                ' missing is skipped here and gets an empty label below rather than a zero.
                If IsNumeric(TextBoxCsnG1Inf.Text) And IsNumeric(TextBoxCsnG1Sup.Text) Then
                    If Sorteios(K).Id >= Val(TextBoxCsnG1Inf.Text) And Sorteios(K).Id <= Val(TextBoxCsnG1Sup.Text) Then
                        ContSuperi1 += 1
                    End If
                End If
                If IsNumeric(TextBoxCsnG2Inf.Text) And IsNumeric(TextBoxCsnG2Sup.Text) Then
                    If Sorteios(K).Id >= Val(TextBoxCsnG2Inf.Text) And Sorteios(K).Id <= Val(TextBoxCsnG2Sup.Text) Then
                        ContSuperi2 += 1
                    End If
                End If
                If IsNumeric(TextBoxCsnG3Inf.Text) And IsNumeric(TextBoxCsnG3Sup.Text) Then
                    If Sorteios(K).Id >= Val(TextBoxCsnG3Inf.Text) And Sorteios(K).Id <= Val(TextBoxCsnG3Sup.Text) Then
                        ContSuperi3 += 1
                    End If
                End If
            Next
            If IsNumeric(TextBoxCsnG1Inf.Text) And IsNumeric(TextBoxCsnG1Sup.Text) Then LabelCsnEst1.Text = ContSuperi1 Else LabelCsnEst1.Text = ""
            If IsNumeric(TextBoxCsnG2Inf.Text) And IsNumeric(TextBoxCsnG2Sup.Text) Then LabelCsnEst2.Text = ContSuperi2 Else LabelCsnEst2.Text = ""
            If IsNumeric(TextBoxCsnG3Inf.Text) And IsNumeric(TextBoxCsnG3Sup.Text) Then LabelCsnEst3.Text = ContSuperi3 Else LabelCsnEst3.Text = ""
        End If
    End Sub
    Public Sub ControlliFineElaborazioneCSN()

        If IO.File.Exists(PercorsoFileProgramma & "\basedadoscsn.csn") Then
            PanelCSNCriarBancoDados.Visible = False
        End If

    End Sub

    '*****************************************************
    'filtri csn
    Private Sub ButtonCriarCSN_Click(sender As Object, e As EventArgs) Handles ButtonCriarCSN.Click
        ' ShowDialog blocks until the dialog closes, so the file check and the refresh that follow
        ' see whatever the dialog wrote.
        CriarFileCsn.ShowDialog()
        ControlliFineElaborazioneCSN()
        AssegnaValoriCSN()
    End Sub

    Private Sub TextBoxCsnG1Inf_LostFocus(sender As Object, e As EventArgs) Handles TextBoxCsnG1Inf.LostFocus
        M_VerificaAsteriscoAbaCsn()
    End Sub

    Private Sub TextBoxCsnG1Inf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCsnG1Inf.KeyPress
        Dim tasto As Byte = Asc(e.KeyChar)
        ' Only the digit keys (codes 48 to 57) and backspace (8) keep their character. Every other
        ' key has its character overwritten, so the bound boxes hold only digits unless text is
        ' pasted or set in code.
        If (tasto >= 48 And tasto <= 57) Or tasto = 8 Then
            e.KeyChar = Chr(tasto)
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TextBoxCsnG1Inf_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCsnG1Inf.TextChanged
        ' Stores the raw text on every change, so CSN.GruppiLiberi always mirrors the box, even
        ' while it is empty or half typed. ElaboraCsn and VerificaFiltriCSN parse these strings
        ' with IsNumeric and Val when they filter.
        CSN.GruppiLiberi.Valori(0).Inferiore = sender.text
    End Sub

    Private Sub TextBoxCsnG1Sup_LostFocus(sender As Object, e As EventArgs) Handles TextBoxCsnG1Sup.LostFocus
        M_VerificaAsteriscoAbaCsn()
    End Sub

    Private Sub TextBoxCsnG1Sup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCsnG1Sup.KeyPress
        Dim tasto As Byte = Asc(e.KeyChar)
        If (tasto >= 48 And tasto <= 57) Or tasto = 8 Then
            e.KeyChar = Chr(tasto)
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TextBoxCsnG1Sup_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCsnG1Sup.TextChanged
        CSN.GruppiLiberi.Valori(0).Superiore = sender.text
    End Sub

    Private Sub TextBoxCsnG2Inf_LostFocus(sender As Object, e As EventArgs) Handles TextBoxCsnG2Inf.LostFocus
        M_VerificaAsteriscoAbaCsn()
    End Sub

    Private Sub TextBoxCsnG2Inf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCsnG2Inf.KeyPress
        Dim tasto As Byte = Asc(e.KeyChar)
        If (tasto >= 48 And tasto <= 57) Or tasto = 8 Then
            e.KeyChar = Chr(tasto)
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TextBoxCsnG2Inf_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCsnG2Inf.TextChanged
        CSN.GruppiLiberi.Valori(1).Inferiore = sender.text
    End Sub

    Private Sub TextBoxCsnG2Sup_LostFocus(sender As Object, e As EventArgs) Handles TextBoxCsnG2Sup.LostFocus
        M_VerificaAsteriscoAbaCsn()
    End Sub

    Private Sub TextBoxCsnG2Sup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCsnG2Sup.KeyPress
        Dim tasto As Byte = Asc(e.KeyChar)
        If (tasto >= 48 And tasto <= 57) Or tasto = 8 Then
            e.KeyChar = Chr(tasto)
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TextBoxCsnG2Sup_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCsnG2Sup.TextChanged
        CSN.GruppiLiberi.Valori(1).Superiore = sender.text
    End Sub

    Private Sub TextBoxCsnG3Inf_LostFocus(sender As Object, e As EventArgs) Handles TextBoxCsnG3Inf.LostFocus
        M_VerificaAsteriscoAbaCsn()
    End Sub

    Private Sub TextBoxCsnG3Inf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCsnG3Inf.KeyPress
        Dim tasto As Byte = Asc(e.KeyChar)
        If (tasto >= 48 And tasto <= 57) Or tasto = 8 Then
            e.KeyChar = Chr(tasto)
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TextBoxCsnG3Inf_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCsnG3Inf.TextChanged
        CSN.GruppiLiberi.Valori(2).Inferiore = sender.text
    End Sub

    Private Sub TextBoxCsnG3Sup_LostFocus(sender As Object, e As EventArgs) Handles TextBoxCsnG3Sup.LostFocus
        M_VerificaAsteriscoAbaCsn()
    End Sub

    Private Sub TextBoxCsnG3Sup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxCsnG3Sup.KeyPress
        Dim tasto As Byte = Asc(e.KeyChar)
        If (tasto >= 48 And tasto <= 57) Or tasto = 8 Then
            e.KeyChar = Chr(tasto)
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub TextBoxCsnG3Sup_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCsnG3Sup.TextChanged
        CSN.GruppiLiberi.Valori(2).Superiore = sender.text
    End Sub

    Private Sub LabelCsnEst1_MouseEnter(sender As Object, e As EventArgs) Handles LabelCsnEst1.MouseEnter
        If Trim(LabelCsnEst1.Text) <> "" Then
            Dim Desc As String
            ' Chooses the singular form only for a count of exactly 1, so a count of 0 still reads
            ' as plural.
            If CInt(Val(LabelCsnEst1.Text)) = 1 Then
                Desc = " concurso"
            Else
                Desc = " concursos"
            End If
            ' Rebuilds the hint from the current box texts, so it describes the bounds as they
            ' stand now. Those may differ from the bounds that produced the count if the boxes
            ' were edited afterwards.
            LabelDescrizioneCSN.Text = "Em " & LabelCsnEst1.Text & Desc & " os índices dos sorteios foram entre " & TextBoxCsnG1Inf.Text & " e " & TextBoxCsnG1Sup.Text
        End If
    End Sub

    Private Sub LabelCsnEst1_MouseLeave(sender As Object, e As EventArgs) Handles LabelCsnEst1.MouseLeave
        LabelDescrizioneCSN.Text = ""
    End Sub

    Private Sub LabelCsnEst2_MouseEnter(sender As Object, e As EventArgs) Handles LabelCsnEst2.MouseEnter
        If Trim(LabelCsnEst2.Text) <> "" Then
            Dim Desc As String
            If CInt(Val(LabelCsnEst2.Text)) = 1 Then
                Desc = " concurso"
            Else
                Desc = " concursos"
            End If
            LabelDescrizioneCSN.Text = "Em " & LabelCsnEst2.Text & Desc & " os índices dos sorteios foram entre " & TextBoxCsnG2Inf.Text & " e " & TextBoxCsnG2Sup.Text
        End If
    End Sub

    Private Sub LabelCsnEst2_MouseLeave(sender As Object, e As EventArgs) Handles LabelCsnEst2.MouseLeave
        LabelDescrizioneCSN.Text = ""
    End Sub

    Private Sub LabelCsnEst3_MouseEnter(sender As Object, e As EventArgs) Handles LabelCsnEst3.MouseEnter
        If Trim(LabelCsnEst3.Text) <> "" Then
            Dim Desc As String
            If CInt(Val(LabelCsnEst3.Text)) = 1 Then
                Desc = " concurso"
            Else
                Desc = " concursos"
            End If
            LabelDescrizioneCSN.Text = "Em " & LabelCsnEst3.Text & Desc & " os índices dos sorteios foram entre " & TextBoxCsnG3Inf.Text & " e " & TextBoxCsnG3Sup.Text
        End If
    End Sub

    Private Sub LabelCsnEst3_MouseLeave(sender As Object, e As EventArgs) Handles LabelCsnEst3.MouseLeave
        LabelDescrizioneCSN.Text = ""
    End Sub

    Private Sub LLCsnAtualizarEstatistica_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLCsnAtualizarEstatistica.LinkClicked
        AssegnaValoriCSN()
    End Sub

    Private Sub LLCsnLimpar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLCsnLimpar.LinkClicked
        ' Clearing each box fires its TextChanged handler, which empties the matching
        ' CSN.GruppiLiberi bound as well. The filter values and the screen therefore end up
        ' cleared together.
        TextBoxCsnG1Inf.Text = ""
        TextBoxCsnG1Sup.Text = ""
        LabelCsnEst1.Text = ""
        TextBoxCsnG2Inf.Text = ""
        TextBoxCsnG2Sup.Text = ""
        LabelCsnEst2.Text = ""
        TextBoxCsnG3Inf.Text = ""
        TextBoxCsnG3Sup.Text = ""
        LabelCsnEst3.Text = ""
        M_VerificaAsteriscoAbaCsn()
    End Sub

    ''' <summary>
    ''' Returns True only when the file exists and every line was read without an exception. The
    ''' list is cleared first, so a failed read can leave it holding just the lines read before the
    ''' error, and the result is then False.
    ''' </summary>
    Public Function CaricaListaCsn() As Boolean
        Dim Ris As Boolean = False
        Dim nomefile = ModuleGlobale.PercorsoFileProgramma & "\basedadoscsn.csn"

        If IO.File.Exists(nomefile) Then
            ListaCsn.Clear()

            Dim SR As New StreamReader(nomefile)
            Try
                Do While SR.EndOfStream = False
                    ListaCsn.Add(SR.ReadLine)
                Loop
                Ris = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                SR.Close()
            End Try
        End If
        Return Ris
    End Function

    ''' <summary>
    ''' Gives each draw its CSN index (its 1-based line in basedadoscsn.csn, as ElaboraCsn finds for
    ''' a bet) in one pass over the list. A draw not in the list keeps 0.
    ''' </summary>
    Public Sub AssegnaIdSorteiosCsn()
        ' Loads the list only while it is empty. If the list stays empty, the method returns and
        ' leaves every Id unchanged.
        If ListaCsn.Count = 0 AndAlso CaricaListaCsn() = False Then Exit Sub
        Dim Indici As New Dictionary(Of String, Integer)
        For Each S As TipoSorteios In Sorteios
            ' Every draw's string is first entered with 0, so the lookup below always finds a key.
            ' A draw whose string never appears in the list ends with Id 0.
            Indici(TrasformaColonnaDaByteAStringCsn(S.Colonna)) = 0
        Next
        For K As Integer = 0 To ListaCsn.Count - 1
            ' One pass over the list sets an index only for strings some draw actually has. This
            ' avoids a separate search of the whole list for each draw.
            If Indici.ContainsKey(ListaCsn(K)) Then Indici(ListaCsn(K)) = K + 1
        Next
        For K As Integer = 0 To Sorteios.Length - 1
            Sorteios(K).Id = Indici(TrasformaColonnaDaByteAStringCsn(Sorteios(K).Colonna))
        Next
    End Sub

    Public Function ControllaCsnLiberi() As Boolean
        Dim Ris As Boolean = False

        ' Attivo is reset first, so the flag matches the current bounds after every call.
        CSN.GruppiLiberi.Attivo = False
        For I As Byte = 0 To CSN.GruppiLiberi.Valori.Length - 1
            ' A group makes the filter active only when both its bounds are numeric. With three
            ' groups where only group 2 has "100" and "500", Attivo becomes True at the second
            ' pass, and the loop stops.
            If IsNumeric(CSN.GruppiLiberi.Valori(I).Inferiore) And IsNumeric(CSN.GruppiLiberi.Valori(I).Superiore) Then
                CSN.GruppiLiberi.Attivo = True
                Ris = True
                Exit For
            End If
        Next
        Return Ris
    End Function

    Public Function ControllaCsnDeterm() As Boolean
        Dim Ris As Boolean = False

        CSN.GruppiDeterm.Attivo = False
        ' A determined group is selected when its ArrayCsn entry is 1. Attivo is True as soon as
        ' any group is selected.
        For I As Integer = 0 To CSN.GruppiDeterm.ArrayCsn.Length - 1
            If CSN.GruppiDeterm.ArrayCsn(I) = 1 Then
                CSN.GruppiDeterm.Attivo = True
                Ris = True
                Exit For
            End If
        Next
        Return Ris
    End Function

    Public Function TrasformaColonnaDaByteAStringCsn(ByVal Col() As Byte) As String
        Dim Rit As String = ""
        For K As Byte = 0 To Col.Length - 1
            ' Adds 64 to each number before turning it into a character, so 1 becomes "A" and 25
            ' becomes "Y". The column {1, 3, 25} gives "ACY", which is the form the list lines are
            ' compared against.
            Rit = Rit & Chr(Col(K) + 64)
        Next
        Return Rit
    End Function

    ''' <summary>
    ''' Returns False when the column fails an active filter. It returns True when no group kind is
    ''' active or there is no list (read from basedadoscsn.csn the first time it is needed). When
    ''' both kinds are active, the column must pass both. Within each kind, one matching range is
    ''' enough.
    ''' </summary>
    Public Function ElaboraCsn(ByVal Col() As Byte) As Boolean
        ElaboraCsn = True
        ' With neither kind of group active, the function returns the True set above without
        ' touching the list.
        If (CSN.GruppiLiberi.Attivo = True Or CSN.GruppiDeterm.Attivo = True) Then
            If ListaCsn.Count <> 0 OrElse CaricaListaCsn() Then
                Dim ValoreCsn As String = TrasformaColonnaDaByteAStringCsn(Col)
                Dim Id As Integer

                ' Linear search that takes the first matching line. If nothing matches, Id keeps
                ' its default 0, which passes only a range whose lower bound is 0 or less.
                For K = 0 To ListaCsn.Count - 1
                    If ValoreCsn = ListaCsn(K) Then
                        Id = K + 1
                        Exit For
                    End If
                Next

                'gruppi liberi
                If (CSN.GruppiLiberi.Attivo = True) Then
                    Dim Ris As Boolean = False
                    ' Attivo comes only from ControllaCsnLiberi, while the bounds follow the text
                    ' boxes as they are typed. Only ranges whose two bounds are numeric at this
                    ' moment are tried. For example, with ranges 1–1000 and 1400–2000, Id 1500
                    ' fails the first, matches the second and passes.
                    For b As Byte = 0 To CSN.GruppiLiberi.Valori.Length - 1
                        If IsNumeric(CSN.GruppiLiberi.Valori(b).Inferiore) And IsNumeric(CSN.GruppiLiberi.Valori(b).Superiore) Then
                            If Id >= Val(CSN.GruppiLiberi.Valori(b).Inferiore) And Id <= Val(CSN.GruppiLiberi.Valori(b).Superiore) Then
                                Ris = True
                                Exit For
                            End If
                        End If
                    Next
                    If Ris = False Then
                        ElaboraCsn = False
                        ' Exits early because a failed free-group test already decides the result,
                        ' so the determined groups are not checked.
                        Exit Function
                    End If
                End If

                'gruppi determinati
                If (CSN.GruppiDeterm.Attivo = True) Then
                    Dim Ris As Boolean = False
                    ' A range counts only if it contains Id and its ArrayCsn entry is 1. An Id
                    ' that falls in a range that is not selected fails here, just as an Id outside
                    ' all ranges does.
                    For b As Byte = 0 To CSN.GruppiDeterm.Valori.Length - 1
                        If Id >= Val(CSN.GruppiDeterm.Valori(b).Inferiore) And Id <= Val(CSN.GruppiDeterm.Valori(b).Superiore) Then
                            If CSN.GruppiDeterm.ArrayCsn(b) = 1 Then
                                Ris = True
                                Exit For
                            End If
                        End If
                    Next
                    If Ris = False Then
                        ElaboraCsn = False
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' The start can run from 1 to Length − 1 and the end from 2 to Length. The span therefore
    ''' always covers at least two draws, and the ValueChanged handlers below can always push the
    ''' other control into its own range.
    ''' </summary>
    Public Sub AsegnaNudCsn()
        If IsNothing(ModuleGlobale.Sorteios) = False Then
            NUDcsnIn.Minimum = 1
            NUDcsnIn.Maximum = Sorteios.Length - 1
            NUDcsnIn.Value = 1
            NUDcsnFim.Minimum = 2
            NUDcsnFim.Maximum = Sorteios.Length
            NUDcsnFim.Value = Sorteios.Length
            NUDcsnIn.Enabled = True
            NUDcsnFim.Enabled = True
        End If
    End Sub

    Private Sub NUDcsnIn_ValueChanged(sender As Object, e As EventArgs) Handles NUDcsnIn.ValueChanged
        ' Keeps the start below the end by moving the end. For example, raising the start to 10
        ' while the end is 10 makes the end 11, and a start at its maximum of Length − 1 pushes
        ' the end only up to Length.
        If NUDcsnIn.Value >= NUDcsnFim.Value Then
            NUDcsnFim.Value = NUDcsnIn.Value + 1
        End If
    End Sub

    Private Sub NUDcsnFim_ValueChanged(sender As Object, e As EventArgs) Handles NUDcsnFim.ValueChanged
        If NUDcsnIn.Value >= NUDcsnFim.Value Then
            ' Mirror of the rule above: a start at or above the end is pulled down to end − 1. The
            ' end's minimum of 2 keeps this at or above 1.
            NUDcsnIn.Value = NUDcsnFim.Value - 1
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string when the column passes or no CSN filter is active. Otherwise it
    ''' returns one line of reasons for each failing kind of group. It calls CaricaListaCsn on every
    ''' call, which rereads the file, and a failed read makes it report nothing.
    ''' </summary>
    Public Function VerificaFiltriCSN(ByVal ColSorteio() As Byte) As String
        Dim StrFalso As String = ""
        If (CSN.GruppiLiberi.Attivo = True Or CSN.GruppiDeterm.Attivo = True) AndAlso CaricaListaCsn() Then
            If ListaCsn.Count <> 0 Then
                Dim ValoreCsn As String = TrasformaColonnaDaByteAStringCsn(ColSorteio)
                Dim Id As Integer
                For K = 0 To ListaCsn.Count - 1
                    If ValoreCsn = ListaCsn(K) Then
                        Id = K + 1
                        Exit For
                    End If
                Next

                'gruppi liberi
                If (CSN.GruppiLiberi.Attivo = True) Then
                    Dim G As String = "Grupos com índices livres, selecionados: "
                    Dim Ris As Boolean = False
                    For b As Byte = 0 To CSN.GruppiLiberi.Valori.Length - 1
                        If IsNumeric(CSN.GruppiLiberi.Valori(b).Inferiore) And IsNumeric(CSN.GruppiLiberi.Valori(b).Superiore) Then
                            ' A failure message is added only when no range matched. By then this
                            ' has collected every range with numeric bounds, joined by " / ", so
                            ' the message lists all the ranges that were tried.
                            G &= CSN.GruppiLiberi.Valori(b).Inferiore & ">" & CSN.GruppiLiberi.Valori(b).Superiore
                            If b < CSN.GruppiLiberi.Valori.Length - 1 Then G &= " / "
                            If Id >= Val(CSN.GruppiLiberi.Valori(b).Inferiore) And Id <= Val(CSN.GruppiLiberi.Valori(b).Superiore) Then
                                Ris = True
                                Exit For
                            End If
                        End If
                    Next
                    If Ris = False Then StrFalso &= "CSN: " & G & " - O sorteio tem índice " & Id & vbNewLine
                End If


                'gruppi determinati
                If (CSN.GruppiDeterm.Attivo = True) Then
                    Dim Ris As Boolean = False
                    Dim G As String = ""
                    For b As Byte = 0 To CSN.GruppiDeterm.Valori.Length - 1
                        ' G collects only the ranges that contain Id but are not selected, written
                        ' as lower>upper with no separator. When Id lies in no range at all, G
                        ' stays empty in the message.
                        If Id >= Val(CSN.GruppiDeterm.Valori(b).Inferiore) And Id <= Val(CSN.GruppiDeterm.Valori(b).Superiore) Then
                            If CSN.GruppiDeterm.ArrayCsn(b) = 1 Then
                                Ris = True
                                Exit For
                            Else
                                G &= CSN.GruppiDeterm.Valori(b).Inferiore & ">" & CSN.GruppiDeterm.Valori(b).Superiore
                            End If
                        End If
                    Next
                    If Ris = False Then StrFalso &= "CSN: Grupos com índices determinados: O sorteio tem índice " & Id & " - O grupo: " & G & " não foi selecionado" & vbNewLine
                End If
            End If
        End If
        Return StrFalso
    End Function

    '**************************************************
    'filtro estrutura noveFora
    Private Sub ButtonFiltroEstNovefora_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstNovefora.Click
        ButtonFiltroEstNovefora_Click_Sub()
    End Sub

    Private Sub CbAtivarFiltroEstNovefora_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstNovefora.CheckedChanged
        ' Reads Checked from sender through late binding, so the filter's Ativa flag follows the
        ' checkbox on every change.
        FiltroEstNovefora.Ativa = sender.Checked
        M_VerificaAsteriscoAbaNoveFora()
    End Sub

    Public Sub DisegnaAlgarismosSX()
        ' Disposing a child also takes it out of the panel's Controls, so the loop keeps disposing
        ' index 0 until the panel is empty.
        Do While PanelAlgarismosSx.Controls.Count > 0
            PanelAlgarismosSx.Controls(0).Dispose()
        Loop
        PanelAlgarismosSx.Controls.Clear()
        Try
            Dim W As Integer = 100
            Dim H As Integer = 25
            Dim Dis As Integer = 2
            Dim X As Integer = 1
            ' The first label starts one row down (Y = 27 before scaling). Each row is 25 high
            ' with a 2-unit gap, so label K sits at Y = 27 × (K + 1): label 2 at 81, before the
            ' scaling by FW and FH.
            Dim Y As Integer = H + Dis

            ' One label per entry of Algarismos.Algarismo, stacked top to bottom and captioned
            ' with its 0-based index.
            For K As Byte = 0 To ModuleGlobale.Algarismos.Algarismo.Length - 1

                Dim l = New Label()
                l.AutoSize = False
                l.Size = New Size(W * FW, H * FH)
                l.Text = "Algarismo " & K
                l.Location = New Point(X * FW, Y * FH)
                l.BackColor = Color.LightGray
                l.TextAlign = ContentAlignment.MiddleCenter
                PanelAlgarismosSx.Controls.Add(l)
                Y += H + Dis
            Next
        Catch ex As Exception
            ' A failure while building the labels goes to InviaEmailErrori instead of propagating,
            ' and leaves whatever labels were added so far on the panel.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

End Class
