' Manages the second set of condition groups held in GruppoCondB. At most two groups are on screen
' at once: the group at index ElFiltroB in panel box 0 and the one before it in box 1. Handlers on
' the controls inside those boxes read a box number from AccessibleName and map it to group index
' ElFiltroB minus box. They then edit that group's present, absent and quantity arrays, and
' usually refresh through AssegnaFiltroB or its Jalrania variant. Adding or deleting groups
' resizes GruppoCondB, which becomes Nothing when empty, and ImpostaBarraFiltroB then re-sizes the
' scroll bar to the new count.
Imports System.ComponentModel.BackgroundWorker
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Drawing2D

Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes
Imports System.Xml.XPath

Imports G.Extensions
Imports Microsoft.Win32
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms

Imports System.Security.Claims

Imports System.Threading.Timer

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Background colours for present marks, absent marks, unmarked condition numbers, and selected
    ''' or unselected quantity labels; all are set by AssegnaColoriFondoB.
    ''' </summary>
    Dim CorFundoSelPresentiB As Color
    Dim CorFundoSelAssentiB As Color
    Dim CorFundoNonSelCondB As Color
    Dim CorFundoSelQuaB As Color
    Dim CorFundoNonSelQuaB As Color

    ''' <summary>
    ''' Number of groups that existed when the Ctrl+click group dialog was opened; 0 when there were
    ''' none.
    ''' </summary>
    Dim UltimoGrupoCombinadas As Integer
    ''' <summary>
    ''' Index into GruppoCondB of the group shown in box 0; box 1 shows ElFiltroB - 1, so a handler
    ''' turns box number b into group ElFiltroB - b.
    ''' </summary>
    Public ElFiltroB As Integer
    ''' <summary>
    ''' Scroll bar flags: BarraDecB and BarraIncB record that the last scroll ended on the bottom or
    ''' top value, and ClickDecB and ClickIncB record which arrow direction was pressed last. The
    ''' EndScroll branch combines them to skip a refresh when the user presses further into an edge.
    ''' </summary>
    Dim BarraDecB As Boolean
    Dim ClickDecB As Boolean
    Dim BarraIncB As Boolean
    Dim ClickIncB As Boolean

    ''' <summary>
    ''' Limits the quantity choices of group G to indices 0 to NG, where NG is its count of present
    ''' plus absent marks. Any index above NG is cleared, and so is every index when NG is 0. For
    ''' example, with NG = 3, Quantita(0..3) keep their values and indices 4 onward are reset to 0.
    ''' When G is on screen, its LquantB labels are recoloured: usable ones get a hand cursor and
    ''' the rest get the inactive grey.
    ''' </summary>
    Public Sub AssegnaQuantSecondoCondB(ByVal G As Integer)

        Dim NG As Byte
        NG = CalcolaNumeriCondizionatiB(G) 'restituisce NG = numeri attivi nel gruppo

        Dim Index As Integer

        For I As Byte = 0 To GruppoCondB(G).Quantita.Length - 1

            ' Only groups ElFiltroB and ElFiltroB - 1 have labels, in box 0 and box 1
            ' respectively; any other group is updated in data only.
            If G = ElFiltroB Or G = (ElFiltroB - 1) Then
                If G = ElFiltroB Then
                    Index = 0
                ElseIf G = ElFiltroB - 1 Then
                    Index = 1
                End If

                Dim LabQuantB As New Label
                LabQuantB = PanelCondizionamentoB.Controls("boxB" & Format(Index, "")).Controls("LquantB" & Format(I, ""))

                If I <= NG And NG > 0 Then

                    If GruppoCondB(G).Quantita(I) = 1 Then
                        LabQuantB.BackColor = CorFundoSelQuaB
                    Else
                        LabQuantB.BackColor = CorFundoNonSelQuaB
                    End If

                    LabQuantB.Cursor = Cursors.Hand
                Else
                    LabQuantB.BackColor = CorFundoNonAttivoB
                    LabQuantB.Cursor = Cursors.Default
                    GruppoCondB(G).Quantita(I) = 0

                End If


            Else

                ' Same limit for an off-screen group, without touching any control.
                If I <= NG And NG > 0 Then
                Else
                    GruppoCondB(G).Quantita(I) = 0
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' True as soon as group G has at least one present or one absent mark; unlike ControllaCondB,
    ''' quantities are not considered.
    ''' </summary>
    Public Function VerificaGruppoAttivoB(ByVal G As Integer) As Boolean
        Dim Flag As Boolean = False

        For T As Byte = 0 To GruppoCondB(G).NumeriPresenti.Length - 1
            If GruppoCondB(G).NumeriPresenti(T) = 1 Then
                Flag = True
                Exit For
            End If
        Next T

        If Flag = False Then
            For T As Byte = 0 To GruppoCondB(G).NumeriAssenti.Length - 1
                If GruppoCondB(G).NumeriAssenti(T) = 1 Then
                    Flag = True
                    Exit For
                End If
            Next T
        End If

        Return Flag
    End Function

    Private Sub CbFontB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbFontB.SelectedIndexChanged
        Try
            Dim theKey As String = "Software\TelriLix"

            Dim regkey As RegistryKey
            regkey = My.Computer.Registry.CurrentUser.CreateSubKey(theKey)
            ' The selected index is stored as text in the FontB value under
            ' HKCU\Software\TelriLix. A registry failure is reported, but the font is still
            ' applied below.
            regkey.SetValue("FontB", Format(CbFontB.SelectedIndex, ""))

            regkey.Close()

        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

        ' The numeric text of the chosen item times the scale factor FW gives the font size in
        ' pixels, and CambiaFontGruppiB then applies the font to the visible boxes.
        FontFiltriB = New Font("arial", Val(CbFontB.SelectedItem) * FW, FontStyle.Regular, GraphicsUnit.Pixel)

        CambiaFontGruppiB()

    End Sub

    ''' <summary>
    ''' Applies FontFiltriB to the condition, LtB and quantity labels of boxes 0 and 1, skipping a
    ''' box that is not on the panel. Each present box must hold LcondB0 to LcondB24, plus LtB and
    ''' LquantB labels numbered 0 to 25, because every label found is assigned without a check.
    ''' </summary>
    Public Sub CambiaFontGruppiB()

        For K As Integer = 0 To 1
            Dim GruppoCombinadas As New GroupBox
            If Not IsNothing(CType(PanelCondizionamentoB.Controls("boxB" & K), GroupBox)) Then

                For J As Byte = 0 To 24
                    Dim LabCondB As New Label
                    LabCondB = PanelCondizionamentoB.Controls("boxB" & K).Controls("LcondB" & Format(J, ""))
                    LabCondB.Font = FontFiltriB
                Next J

                For j As Byte = 0 To 25


                    Dim LabTB As New Label
                    LabTB = PanelCondizionamentoB.Controls("boxB" & K).Controls("LtB" & Format(j, ""))
                    LabTB.Font = FontFiltriB

                    Dim LabQuantB As New Label
                    LabQuantB = PanelCondizionamentoB.Controls("boxB" & K).Controls("LquantB" & Format(j, ""))
                    LabQuantB.Font = FontFiltriB

                Next j


            End If

        Next K


    End Sub

    ''' <summary>
    ''' Copies the start spinner of the box named by the sender's AccessibleName into NUDi of the
    ''' matching group, then recomputes, using the Jalrania routine when that statistic mode is on.
    ''' </summary>
    Public Sub NUDinizioB_ValueChanged(sender As Object, e As EventArgs)

        Dim Indexbox As Integer = Val(sender.AccessibleName)

        Dim NUDiB As New NumericUpDown

        NUDiB = PanelCondizionamentoB.Controls("boxB" & Indexbox).Controls("NUDiB" & Indexbox)

        GruppoCondB(ElFiltroB - Indexbox).NUDi = NUDiB.Value

        If EstatisticaJalraniaAttiva = True Then
            AssegnaFiltroB_Jalrania()
        Else
            AssegnaFiltroB()
        End If

    End Sub

    ''' <summary>
    ''' Same as NUDinizioB_ValueChanged, but for the end spinner, writing NUDf.
    ''' </summary>
    Public Sub NUDfineB_ValueChanged(sender As Object, e As EventArgs)
        Dim Indexbox As Integer = Val(sender.AccessibleName)

        Dim NUDfB As New NumericUpDown

        NUDfB = PanelCondizionamentoB.Controls("boxB" & Indexbox).Controls("NUDfB" & Indexbox)

        GruppoCondB(ElFiltroB - Indexbox).NUDf = NUDfB.Value

        If EstatisticaJalraniaAttiva = True Then
            AssegnaFiltroB_Jalrania()
        Else
            AssegnaFiltroB()
        End If

    End Sub

    ''' <summary>
    ''' Manual refresh, using the same mode choice as the spinner handlers.
    ''' </summary>
    Private Sub LLatualizarEstatisticasB_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLatualizarEstatisticasB.LinkClicked

        If EstatisticaJalraniaAttiva = True Then
            AssegnaFiltroB_Jalrania()
        Else
            AssegnaFiltroB()
        End If

    End Sub


    ''' <summary>
    ''' Recomputes Attivo for every group and reports whether at least one is active. A group is
    ''' active only with at least one present or absent mark and at least one selected quantity. For
    ''' example, marks on 3 numbers with no quantity chosen leave it inactive. Returns False when
    ''' GruppoCondB is Nothing.
    ''' </summary>
    Public Function ControllaCondB() As Boolean

        Dim Flag As Boolean = False


        If Not IsNothing(GruppoCondB) Then

            'prima di controllare le dezene presenti o assenti si controlla le quantità
            'se non ci sono quantità attive, allora tutto non attivo e il gruppo viene cancellato dai combinabili
            'quindi neanche i numerii presenti o assenti saranno attivi
            For v As Integer = 0 To GruppoCondB.Length - 1

                ' Each group starts active and is switched off below, so no value from an earlier
                ' call carries over.
                GruppoCondB(v).Attivo = True
                Dim NumPresAss As Byte = 0
                For x As Byte = 0 To GruppoCondB(v).NumeriPresenti.Length - 1
                    If GruppoCondB(v).NumeriPresenti(x) = 1 Then
                        NumPresAss += 1
                    End If
                Next

                For y As Byte = 0 To GruppoCondB(v).NumeriAssenti.Length - 1
                    If GruppoCondB(v).NumeriAssenti(y) = 1 Then
                        NumPresAss += 1
                    End If
                Next


                If NumPresAss > 0 Then
                    Dim quantattive As Byte = 0
                    For i As Byte = 0 To GruppoCondB(v).Quantita.Length - 1
                        If GruppoCondB(v).Quantita(i) = 1 Then
                            quantattive += 1
                        End If
                    Next


                    If quantattive = 0 Then
                        GruppoCondB(v).Attivo = False
                    End If
                Else
                    GruppoCondB(v).Attivo = False
                End If

            Next


            For g As Integer = 0 To GruppoCondB.Length - 1
                If GruppoCondB(g).Attivo = True Then
                    Flag = True
                    Exit For
                End If
            Next
        End If

        Return Flag

    End Function


    ''' <summary>
    ''' The recolouring code in this file reads these fields, so they need to be set before it runs.
    ''' </summary>
    Public Sub AssegnaColoriFondoB()

        CorFundoSelPresentiB = Color.Tomato
        CorFundoSelAssentiB = Color.Violet

        CorFundoNonSelCondB = Color.Bisque

        CorFundoSelQuaB = Color.DodgerBlue
        CorFundoNonSelQuaB = Color.LightCyan
        CorFundoNonAttivoB = Color.LightGray

    End Sub
    ''' <summary>
    ''' Counts the present plus absent marks of group G; AssegnaQuantSecondoCondB uses the result as
    ''' the highest quantity index allowed.
    ''' </summary>
    Public Function CalcolaNumeriCondizionatiB(ByVal G As Integer) As Byte

        Dim numatt As Byte = 0
        'con Val(lab.accessiblename) prende valore G bloccata
        For v As Byte = 0 To GruppoCondB(G).NumeriPresenti.Length - 1
            If GruppoCondB(G).NumeriPresenti(v) = 1 Then
                numatt += 1
            End If
        Next

        For v As Byte = 0 To GruppoCondB(G).NumeriAssenti.Length - 1
            If GruppoCondB(G).NumeriAssenti(v) = 1 Then
                numatt += 1
            End If
        Next

        Return numatt

    End Function

    ''' <summary>
    ''' Sizes the group scroll bar to the group count. On a ScrollBar, the top value a user can
    ''' reach is Maximum - LargeChange + 1. So with 5 groups, Maximum 6 and LargeChange 2 allow
    ''' values up to 5, the group count. With no groups, or with at most two, the bar is pinned at 2
    ''' and disabled.
    ''' </summary>
    Public Sub ImpostaBarraFiltroB()

        M_Combinadas.AssegnaNUdsFormBratevia()

        If IsNothing(GruppoCondB) Then
            BarraFiltroB.Maximum = 2
            BarraFiltroB.Value = 2
            BarraFiltroB.Enabled = False
            BarraFiltroB.LargeChange = 1
        Else
            If GruppoCondB.Length > 2 Then
                BarraFiltroB.Maximum = GruppoCondB.Length + 1
                BarraFiltroB.Enabled = True
                BarraFiltroB.LargeChange = 2
            Else
                BarraFiltroB.Maximum = 2
                BarraFiltroB.Value = 2
                BarraFiltroB.Enabled = False
                BarraFiltroB.LargeChange = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the new value in a floating label while the thumb is dragged, and decides at EndScroll
    ''' whether the groups need refreshing.
    ''' </summary>
    Private Sub BarraFiltroB_Scroll(sender As Object, e As ScrollEventArgs) Handles BarraFiltroB.Scroll


        LabelContaFiltroB.Text = e.NewValue

        ' Puts the label's right edge at the bar's horizontal centre and 15 pixels above the bar's
        ' top edge.
        Dim labX As Integer = (BarraFiltroB.Location.X - LabelContaFiltroB.Size.Width) + BarraFiltroB.Size.Width / 2
        Dim labY As Integer = (BarraFiltroB.Location.Y - 15)
        LabelContaFiltroB.Location = New System.Drawing.Point(labX, labY)


        If e.Type = ScrollEventType.ThumbTrack Then
            LabelContaFiltroB.Visible = True
            BarraDecB = False
            BarraIncB = False
        ElseIf e.Type = ScrollEventType.SmallDecrement Or e.Type = ScrollEventType.LargeDecrement Then
            ClickDecB = True
            ClickIncB = False
        ElseIf e.Type = ScrollEventType.SmallIncrement Or e.Type = ScrollEventType.LargeIncrement Then
            ClickIncB = True
            ClickDecB = False
        ElseIf e.Type = ScrollEventType.EndScroll Then

            ' Refreshes unless an arrow was pressed toward an edge the bar already sat on. For
            ' example, sitting at Minimum and pressing decrement changes nothing, so
            ' AssegnaFiltroB is skipped. Pressing increment from there, or ending away from both
            ' edges, refreshes; a drag always counts as away because ThumbTrack clears both edge
            ' flags.
            If (BarraDecB And ClickIncB) Or ((BarraIncB) And ClickDecB) Or ((BarraIncB = False) And (BarraDecB = False)) Then

                AssegnaFiltroB()

            End If

            ' Records whether the scroll ended on the bottom value or on the top reachable value
            ' (Maximum - 1, given LargeChange 2), for use at the next EndScroll.
            BarraDecB = False
            BarraIncB = False
            If BarraFiltroB.Value = BarraFiltroB.Minimum Then
                BarraDecB = True
            End If

            If BarraFiltroB.Value = BarraFiltroB.Maximum - 1 Then
                BarraIncB = True
            End If

            LabelContaFiltroB.Visible = False

        End If


    End Sub

    Private Sub BarraFiltroB_ValueChanged(sender As Object, e As EventArgs) Handles BarraFiltroB.ValueChanged
        ' Changes made while a mouse button is down are left to the EndScroll branch of the Scroll
        ' handler, while values set from code, such as in ButtonNovoFiltroB_Click, refresh here.
        If Control.MouseButtons = 0 Then ' per controllare in che momento il mouse viene rilasciato

            AssegnaFiltroB()

        End If

    End Sub

    Public Sub LabQuantB_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        LabelMouseSopraQuantB.Text = "Control + click, seleciona a mesma etiqueta em todos os grupos abertos. Click simples, seleciona apenas uma determinada etiqueta."
    End Sub
    Public Sub LabQuantB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        LabelMouseSopraQuantB.Text = ""
    End Sub
    ''' <summary>
    ''' Toggles quantity indice2, taken from the label's AccessibleName, for the group of the
    ''' clicked box, whose number is the parent's AccessibleName. With Ctrl held and more than one
    ''' group, the clicked group's current state decides the value for every group. If it was
    ''' selected, the quantity is cleared in all groups; otherwise it is set in all. Only the two
    ''' visible boxes are recoloured, since the other groups have no labels.
    ''' </summary>
    Public Sub LabQuantB_Click(ByVal sender As Object, ByVal e As EventArgs)


        Dim Indexbox As Integer = sender.parent.AccessibleName

        Dim indice2 As Byte = sender.AccessibleName

        Dim Index3 As Byte = 0

        If My.Computer.Keyboard.CtrlKeyDown And GruppoCondB.Length > 1 Then

            If GruppoCondB(ElFiltroB - Indexbox).Quantita(indice2) = 1 Then

                For k As Integer = 0 To GruppoCondB.Length - 1
                    GruppoCondB(k).Quantita(indice2) = 0

                    If k = ElFiltroB Or k = (ElFiltroB - 1) Then

                        If k = ElFiltroB Then
                            Index3 = 0
                        ElseIf k = (ElFiltroB - 1) Then
                            Index3 = 1
                        End If

                        Dim LabQuantB As New Label
                        LabQuantB = PanelCondizionamentoB.Controls("boxB" & Format(Index3, "")).Controls("LquantB" & Format(indice2, ""))
                        LabQuantB.BackColor = CorFundoNonSelQuaB

                    End If

                Next k

            Else
                For k As Integer = 0 To GruppoCondB.Length - 1
                    GruppoCondB(k).Quantita(indice2) = 1

                    If k = ElFiltroB Or k = (ElFiltroB - 1) Then

                        If k = ElFiltroB Then
                            Index3 = 0
                        ElseIf k = (ElFiltroB - 1) Then
                            Index3 = 1
                        End If

                        Dim LabQuantB As New Label
                        LabQuantB = PanelCondizionamentoB.Controls("boxB" & Index3).Controls("LquantB" & Format(indice2, ""))
                        LabQuantB.BackColor = CorFundoSelQuaB

                    End If

                Next k
            End If


        Else
            If GruppoCondB(ElFiltroB - Indexbox).Quantita(indice2) = 1 Then
                GruppoCondB(ElFiltroB - Indexbox).Quantita(indice2) = 0
                sender.BackColor = CorFundoNonSelQuaB
            Else
                GruppoCondB(ElFiltroB - Indexbox).Quantita(indice2) = 1
                sender.BackColor = CorFundoSelQuaB
            End If
        End If

        ' Only label colours change here; no AssegnaFiltroB refresh follows.
        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaCombinadas()
    End Sub
    ''' <summary>
    ''' Removes the group shown in the clicked box after confirmation; the prompt numbers groups
    ''' from 1.
    ''' </summary>
    Public Sub DeleteBoxB_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim Indexbox As Integer = Val(sender.AccessibleName)

        Dim risp As DialogResult
        risp = MsgBox("Eliminar o grupo " & ElFiltroB - Indexbox + 1 & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)

        If risp = Windows.Forms.DialogResult.OK Then

            ' Shifts the later groups down one slot. The last iteration reads past the end, and
            ' the empty Catch absorbs that exception. Example: with 4 groups, deleting index 1
            ' copies 2 to 1 and 3 to 2, then the ReDim below drops slot 3.
            For k As Integer = (ElFiltroB - Indexbox) To GruppoCondB.Length - 1
                Try
                    GruppoCondB(k) = GruppoCondB(k + 1)
                Catch ex As Exception
                    'ultimo sposta nulla
                End Try

            Next k


            ' Dropping one slot from a single group leaves an empty array, which is turned into
            ' Nothing, the state the rest of the code tests for when no groups exist.
            ReDim Preserve GruppoCondB(GruppoCondB.Length - 2)

            If GruppoCondB.Length = 0 Then
                GruppoCondB = Nothing
            End If

            ImpostaBarraFiltroB()
            AssegnaFiltroB()

            SistemaModificatoLF = True
            M_VerificaAsteriscoAbaCombinadas()
        End If

    End Sub
    ''' <summary>
    ''' Blanks the group in the clicked box: the custom filter text, every present and absent mark
    ''' and every quantity are cleared, while NUDi and NUDf keep their values.
    ''' </summary>
    Public Sub LimparB_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim Indexbox As Integer = Val(sender.AccessibleName)

        GruppoCondB(ElFiltroB - Indexbox).FiltroPers = ""

        For I As Byte = 0 To GruppoCondB(ElFiltroB - Indexbox).NumeriPresenti.Length - 1
            GruppoCondB(ElFiltroB - Indexbox).NumeriPresenti(I) = 0
        Next

        For I As Byte = 0 To GruppoCondB(ElFiltroB - Indexbox).NumeriAssenti.Length - 1
            GruppoCondB(ElFiltroB - Indexbox).NumeriAssenti(I) = 0
        Next

        For I As Byte = 0 To GruppoCondB(ElFiltroB - Indexbox).Quantita.Length - 1
            GruppoCondB(ElFiltroB - Indexbox).Quantita(I) = 0
        Next

        AssegnaFiltroB()

        SistemaModificatoLF = True
        M_VerificaAsteriscoAbaCombinadas()

    End Sub

    Private Sub LinkLabelExemploFiltrosB_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelExemploFiltrosB.LinkClicked

        ExemploFiltrosB2.ShowDialog()

    End Sub

    Private Sub BarraFiltroB_MouseHover(sender As Object, e As EventArgs) Handles BarraFiltroB.MouseHover
        BarraFiltroB.Focus()

    End Sub

    ''' <summary>
    ''' Ctrl+click opens the CriarGruposCombinadas dialog and stops if it is cancelled; a plain
    ''' click appends one group initialised by AssegnaCondInizioB. After either path, the last group
    ''' becomes ElFiltroB, shown in box 0. When there are at least two groups, the bar is then moved
    ''' to its top value, equal to the group count, before refreshing.
    ''' </summary>
    Private Sub ButtonNovoFiltroB_Click(sender As Object, e As EventArgs) Handles ButtonNovoFiltroB.Click

        'Control mouse per aprire form criaciones de gruppos ---------------------------------------------------------------------


        If My.Computer.Keyboard.CtrlKeyDown = True Then

            ' Remembers how many groups existed before the dialog runs; 0 when GruppoCondB is
            ' Nothing.
            If IsNothing(GruppoCondB) = True Then
                UltimoGrupoCombinadas = 0
            Else
                UltimoGrupoCombinadas = GruppoCondB.Length
            End If

            If CriarGruposCombinadas.ShowDialog = Windows.Forms.DialogResult.OK Then

                CriarGruposCombinadas.Dispose()

            Else

                CriarGruposCombinadas.Dispose()
                Return
            End If

        Else


            ' ReDim Preserve to the old Length adds exactly one slot at the end; for example, 3
            ' groups (indices 0 to 2) become indices 0 to 3.
            If IsNothing(GruppoCondB) Then
                ReDim GruppoCondB(0)
            Else
                ReDim Preserve GruppoCondB(GruppoCondB.Length)
            End If

            AssegnaCondInizioB((GruppoCondB.Length - 1))

        End If

        'dimensioniamo gruppo----------------------------------------------------------------
        If Not IsNothing(GruppoCondB) Then
            ElFiltroB = GruppoCondB.Length - 1

            ImpostaBarraFiltroB()

            ' With fewer than two groups, ImpostaBarraFiltroB has already pinned and disabled the
            ' bar.
            If GruppoCondB.Length >= 2 Then
                BarraFiltroB.Value = GruppoCondB.Length
            End If

            AssegnaFiltroB()

            SistemaModificatoLF = True

        End If
    End Sub

    Private Sub ButtonNovoFiltroB_MouseHover(sender As Object, e As EventArgs) Handles ButtonNovoFiltroB.MouseHover
        LabelMouseSopraQuantB.Text = "Control + Click: Abre formulario para criar grupos aleatorios - Click simples: cria um novo grupo."

    End Sub

    Private Sub ButtonNovoFiltroB_MouseLeave(sender As Object, e As EventArgs) Handles ButtonNovoFiltroB.MouseLeave
        LabelMouseSopraQuantB.Text = ""
    End Sub

    ''' <summary>
    ''' The bratevia form is only opened when at least one group exists.
    ''' </summary>
    Private Sub ButtonDorveren_Click(sender As Object, e As EventArgs) Handles ButtonDorveren.Click

        If IsNothing(GruppoCondB) = False Then
            FormBratevia.Show()
        Else
            MsgBox("Não existem grupos!", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub ButtonSelDezenasVioleta_MouseHover(sender As Object, e As EventArgs)

        LabelMouseSopraQuantB.Text = "Completa todos grupos com dezenas violetas."

    End Sub

    Private Sub ButtonSelDezenasVioleta_MouseLeave(sender As Object, e As EventArgs)

        LabelMouseSopraQuantB.Text = ""

    End Sub

    ''' <summary>
    ''' Deletes either every group or a 1-based range of groups chosen in the EliminarGrupos dialog,
    ''' whose spinner maximum is set to the current group count.
    ''' </summary>
    Private Sub ButtonEliminarGruposCombinadas_Click(sender As Object, e As EventArgs) Handles ButtonEliminarGruposCombinadas.Click

        EliminarGrupos.NomeFiltro = "Combinadas"

        If IsNothing(GruppoCondB) Then
            MsgBox("Não existem grupos!", MsgBoxStyle.Exclamation)
            Return
        End If

        EliminarGrupos.MaxNud = GruppoCondB.Length

        If EliminarGrupos.ShowDialog = Windows.Forms.DialogResult.OK Then

            If MsgBox("Eliminar os grupos selecionados?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then


                ' RbExcluir selects deleting every group, which leaves GruppoCondB as Nothing.
                If EliminarGrupos.RbExcluir = True Then
                    'Eliminare tutto-----------
                    GruppoCondB = Nothing


                Else
                    ' Dialog values are 1-based, so they are converted to array indices.
                    Dim Inizio As Integer = EliminarGrupos.NUDinizio - 1
                    Dim Fine As Integer = EliminarGrupos.NUDfine - 1

                    'check
                    If Fine < Inizio Then
                        MsgBox("O grupo início é maior que o grupo fim!", MsgBoxStyle.Exclamation)
                        Return
                    End If

                    'eliminazione---
                    For k As Integer = Inizio To Fine
                        ' The shift plus the ReDim below remove the element at Inizio, and
                        ' repeating that Fine - Inizio + 1 times removes the whole range. Example:
                        ' with 5 groups, the range 2 to 3 gives Inizio 1 and Fine 2. The first
                        ' pass removes index 1, the second removes what was index 2, and 3 groups
                        ' remain.
                        For x As Integer = Inizio To GruppoCondB.Length - 1
                            Try
                                GruppoCondB(x) = GruppoCondB(x + 1)

                            Catch ex As Exception

                            End Try

                        Next

                        ReDim Preserve GruppoCondB(GruppoCondB.Length - 2)

                        ' Stops once every group is gone, leaving GruppoCondB as Nothing.
                        If GruppoCondB.Length = 0 Then
                            GruppoCondB = Nothing
                            Exit For
                        End If


                    Next
                End If


                ImpostaBarraFiltroB()
                AssegnaFiltroB()

                SistemaModificatoLF = True

            End If

            ' Runs whenever the dialog returned OK, including when the second confirmation was
            ' cancelled.
            M_VerificaAsteriscoAbaCombinadas()

        End If

    End Sub

    Private Sub ButtonEliminarGruposCombinadas_MouseHover(sender As Object, e As EventArgs) Handles ButtonEliminarGruposCombinadas.MouseHover

        LabelMouseSopraQuantB.Text = "Abre formulario para excluir uma gama de grupos."

    End Sub

    Private Sub ButtonEliminarGruposCombinadas_MouseLeave(sender As Object, e As EventArgs) Handles ButtonEliminarGruposCombinadas.MouseLeave
        LabelMouseSopraQuantB.Text = ""
    End Sub


End Class
