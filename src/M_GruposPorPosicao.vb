' Maintains filter groups defined over draw positions: it builds two on-screen slots, shows a pair
' of groups from GruposPPosicao.Grupos in them, edits and deletes groups, tests combinations and
' past draws against each group's filters, and saves and loads the groups as text.
' DisegnaGruposPares has to run first, because the later methods find every label, panel and box
' by control name. The scrollbar value minus one becomes ElFiltroGruposPares, the group in slot 0,
' and slot 1 shows the group before it; the click handlers turn a slot number back into a group
' index the same way. ControllaGruposPorPosicao refreshes the Ativo flags that the filtering code
' reads.
Option Explicit On
Module M_GruposPorPosicao

    ''' <summary>
    ''' Index in GruposPPosicao.Grupos of the group drawn in slot 0; slot 1 shows the group at
    ''' ElFiltroGruposPares - 1. AssegnaGruposPorPosicao resets it from the scrollbar, and every
    ''' handler in this module subtracts a slot number from it to find the group it acts on.
    ''' </summary>
    Public ElFiltroGruposPares As Integer
    Public BarraDecGruposPares As Boolean = False, ClickDecGruposPares As Boolean = False
    Public BarraIncGruposPares As Boolean = True, ClickIncGruposPares As Boolean = False

    ''' <summary>
    ''' Creates the fixed set of controls once: a "no groups" label and two hidden group boxes, slot
    ''' 0 above slot 1, each holding a delete link, 20 position labels, a filters link and a
    ''' scrolling panel with a summary label. Nothing is bound to data here. AssegnaGruposPorPosicao
    ''' later fills and shows these controls by looking them up through the names set below, so
    ''' those names and the slot number stored in AccessibleName must change together with their
    ''' lookups.
    ''' </summary>
    Public Sub DisegnaGruposPares()
        'variabili	
        Dim LarGP As Integer = Lotofacil.PanelGruposPares.Width - 10
        ' Each box takes half the panel height less 5, so the two slots, stacked with spazioYGP
        ' between them, fit in the panel.
        Dim AltGP As Integer = CInt((Lotofacil.PanelGruposPares.Height / 2) - 5)
        Dim posXGP As Integer = 1, posYGP As Integer = 1, spazioYGP As Integer = 5
        Dim larPos As Integer = 30, altPos As Integer = 25
        Dim spYPos As Integer = 10
        'X 
        Dim XxPos As Integer = spYPos
        'Y
        Dim yyIniz As Integer = 65, YyPos As Integer = yyIniz
        Dim spaziY As Integer = 4
        'linklabel	
        Dim Xx As Integer = 10, Yy As Integer = 20
        'label
        Dim larPanFiltro As Integer = CInt((LarGP / 2) + 100)
        Dim altPanFiltro As Integer = AltGP - 40
        Dim posXPanFiltro As Integer = CInt((LarGP / 2) - 100 - 20)
        Dim posYPanFiltro As Integer = 20
        Dim posLLFiltriX As Integer = posXPanFiltro - 100
        Dim posLLFiltriY As Integer = 20
        'label componenti	
        Dim XLabComp As Integer = 10
        Dim YLabComp As Integer = 10
        ' Caps the summary label's width 30 below the panel width, so its AutoSize text wraps and
        ' grows downward, where the panel's AutoScroll can reach it.
        Dim LarLab As Integer = larPanFiltro - 30

        'Legenda	
        Dim SemGruppi As New Label
        ' AssegnaGruposPorPosicao finds this label by this name. It hides the label while groups
        ' exist and brings it to the front when there are none.
        SemGruppi.Name = "SemGruposPares"
        SemGruppi.Text = "Sem grupos ativos"
        SemGruppi.Location = New Point(50, 50)
        SemGruppi.AutoSize = True
        SemGruppi.Font = New Font("arial", 15)
        Lotofacil.PanelGruposPares.Controls.Add(SemGruppi)

        ' Exactly two slots are built. The rest of the module assumes slot numbers 0 and 1, both
        ' when looking up "GBGruposPares" & n and when subtracting the slot from
        ' ElFiltroGruposPares.
        For Cg As Byte = 0 To 1
            'GB	
            Dim GruppiPP As New GroupBox
            GruppiPP.Name = "GBGruposPares" & Cg
            ' The slot number goes into AccessibleName as text; the click handlers read it back
            ' with Val to tell which slot raised the event.
            GruppiPP.AccessibleName = Cg
            GruppiPP.Size = New Size(LarGP * FW, AltGP * FH)
            GruppiPP.Location = New Point(CInt(posXGP * FW), CInt(posYGP * FH))

            'link label	
            Dim LexGruppi As New LinkLabel
            LexGruppi.Name = "LexGruposPares" & Cg
            LexGruppi.AccessibleName = Cg
            LexGruppi.Text = "Excluir"
            LexGruppi.AutoSize = True
            LexGruppi.Location = New Point(CInt(Xx * FW), CInt(Yy * FH))
            ' Deleting is handled by LexGruposPares_LinkClicked, which finds the group through
            ' this link's AccessibleName.
            AddHandler LexGruppi.LinkClicked, AddressOf LexGruposPares_LinkClicked
            GruppiPP.Controls.Add(LexGruppi)

            'label componenti	
            YyPos = yyIniz
            Dim LabComp As New Label
            LabComp.Text = "Selecionar as posições no sorteio."
            LabComp.AutoSize = True
            LabComp.Location = New Point(CInt(spYPos * FW), CInt((YyPos - 20) * FH))
            GruppiPP.Controls.Add(LabComp)

            XxPos = spYPos
            ' Builds 20 position labels. Rows break after index 4 and after index 9, so the first
            ' two rows hold 5 labels each and the third holds 10. With larPos 30 and spaziY 4,
            ' each label sits 34 further right, so before scaling the third row's last label
            ' starts at 10 + 9 * 34 = 316.
            For Cpos As Byte = 0 To 19
                'label posiz	
                Dim LpGruppi As New Label
                ' The name encodes slot and position for lookup by AssegnaGruposPorPosicao.
                ' AccessibleName holds the same pair, such as "1_7", which LpGruposPares_Click
                ' splits on the underscore.
                LpGruppi.Name = "LGruposPares_" & Cg & "_" & Cpos
                ' Captions are 1-based while Cpos is 0-based, so position 1 on screen is
                ' Posicoes(0).
                LpGruppi.Text = Format(Cpos + 1, "")
                LpGruppi.AccessibleName = Cg & "_" & Cpos
                LpGruppi.Size = New Size(CInt(larPos * FW), CInt(altPos * FH))
                LpGruppi.Location = New Point(CInt(XxPos * FW), CInt(YyPos * FH))
                LpGruppi.BorderStyle = BorderStyle.FixedSingle
                LpGruppi.TextAlign = ContentAlignment.MiddleCenter
                LpGruppi.BackColor = Color.Khaki
                LpGruppi.Cursor = Cursors.Hand
                ' All labels start hidden; AssegnaGruposPorPosicao shows only the positions below
                ' DezJogo.
                LpGruppi.Visible = False
                AddHandler LpGruppi.Click, AddressOf LpGruposPares_Click
                GruppiPP.Controls.Add(LpGruppi)
                XxPos += larPos + spaziY
                If Cpos = 4 Or Cpos = 9 Then
                    XxPos = spYPos
                    YyPos += altPos + spaziY + spaziY
                End If

            Next
            'FILTRO	
            'linklabelFiLtriGruppo	
            Dim LLFiltri As New LinkLabel
            LLFiltri.Name = "LLFiltros_" & Cg
            LLFiltri.Text = "Filtros do grupo"
            LLFiltri.AutoSize = True
            LLFiltri.Location = New Point(posLLFiltriX, posLLFiltriY)
            LLFiltri.AccessibleName = Cg
            ' Opens the filter dialog for the group in this slot via LL_Filtros_LinkClicked.
            AddHandler LLFiltri.LinkClicked, AddressOf LL_Filtros_LinkClicked
            GruppiPP.Controls.Add(LLFiltri)

            'PanelFiltriGruppo	
            Dim PanFiltro As New Panel
            PanFiltro.Name = "PanelFiltro_" & Cg
            PanFiltro.AccessibleName = Cg
            PanFiltro.BorderStyle = BorderStyle.FixedSingle
            PanFiltro.Size = New Size(larPanFiltro, altPanFiltro)
            PanFiltro.AutoSize = False
            PanFiltro.Location = New Point(posXPanFiltro, posYPanFiltro)
            ' AutoScroll lets the long filter summary built by AssegnaGruposPorPosicao scroll
            ' inside a fixed-size panel.
            PanFiltro.AutoScroll = True

            'label filtro	
            Dim LabFiltro As New Label
            ' Looked up as "LabelFiltro_" & slot inside "PanelFiltro_" & slot, so the label must
            ' stay a child of the panel.
            LabFiltro.Name = "LabelFiltro_" & Cg
            PanFiltro.AccessibleName = Cg
            LabFiltro.AutoSize = True
            LabFiltro.Location = New Point(XLabComp, YLabComp)
            LabFiltro.MaximumSize = New Size(LarLab, 0)
            PanFiltro.Controls.Add(LabFiltro)
            GruppiPP.Controls.Add(PanFiltro)

            ' Boxes stay hidden until AssegnaGruposPorPosicao fills them; the next box is placed
            ' AltGP plus spazioYGP lower.
            GruppiPP.Visible = False
            Lotofacil.PanelGruposPares.Controls.Add(GruppiPP)
            posYGP = posYGP + AltGP + spazioYGP
        Next

    End Sub

    ''' <summary>
    ''' Appends an empty group, brings it into view in slot 0 and refreshes the display. Every
    ''' filter array is created at its fixed size and zeroed, because the filter, display and save
    ''' code index these arrays directly. FiltroSomas is left unset, and ControllaGruposPorPosicao,
    ''' AssegnaGruposPorPosicao and SalvaGruposPares all test it for Nothing.
    ''' </summary>
    Public Sub NovoGrupoPares()
        Dim Ultimo As Integer = 0
        If Not IsNothing(GruposPPosicao.Grupos) Then Ultimo = GruposPPosicao.Grupos.Length
        ' With no groups yet, Ultimo is 0 and ReDim Preserve creates a one-element array;
        ' otherwise it grows the array by one and keeps the existing groups.
        ReDim Preserve GruposPPosicao.Grupos(Ultimo)
        ' The number comes from TrovaUltimoGrupoPares, one above the highest "Grupo N" title, so a
        ' number below the highest existing one is not reused after a deletion.
        GruposPPosicao.Grupos(Ultimo).Titolo = "Grupo " & TrovaUltimoGrupoPares()
        '20 posizioni
        ReDim GruposPPosicao.Grupos(Ultimo).Posicoes(19)
        For Q As Byte = 0 To GruposPPosicao.Grupos(Ultimo).Posicoes.Length - 1
            GruposPPosicao.Grupos(Ultimo).Posicoes(Q) = 0
        Next
        '25 dezene
        GruposPPosicao.Grupos(Ultimo).FiltroDezenas.ApenasNasPosicoes = True
        ' One flag per number 1 to 25, stored at the number minus one.
        ReDim GruposPPosicao.Grupos(Ultimo).FiltroDezenas.Dezenas(24)
        For Q As Byte = 0 To GruposPPosicao.Grupos(Ultimo).FiltroDezenas.Dezenas.Length - 1
            GruposPPosicao.Grupos(Ultimo).FiltroDezenas.Dezenas(Q) = 0
        Next
        'quantidade dalla funzione iniziale
        ReDim GruposPPosicao.Grupos(Ultimo).FiltroDezenas.Quantidade(20)
        For Q As Byte = 0 To GruposPPosicao.Grupos(Ultimo).FiltroDezenas.Quantidade.Length - 1
            GruposPPosicao.Grupos(Ultimo).FiltroDezenas.Quantidade(Q) = 0
        Next
        'dalla funzione iniziale
        ReDim GruposPPosicao.Grupos(Ultimo).FiltroPares.Quantidade(12)
        For Q As Byte = 0 To GruposPPosicao.Grupos(Ultimo).FiltroPares.Quantidade.Length - 1
            GruposPPosicao.Grupos(Ultimo).FiltroPares.Quantidade(Q) = 0
        Next
        'dalla funzione iniziale
        ReDim GruposPPosicao.Grupos(Ultimo).FiltroNovefora.Quantidade(8)
        For Q As Byte = 0 To GruposPPosicao.Grupos(Ultimo).FiltroNovefora.Quantidade.Length - 1
            GruposPPosicao.Grupos(Ultimo).FiltroNovefora.Quantidade(Q) = 0
        Next

        ' Allowed repeat counts against the reference draw, 0 to 15: this array is for any
        ' position, the next one for the same position.
        ReDim GruposPPosicao.Grupos(Ultimo).FiltroRepeticoesQP.Quantidade(15)
        For Q As Byte = 0 To GruposPPosicao.Grupos(Ultimo).FiltroRepeticoesQP.Quantidade.Length - 1
            GruposPPosicao.Grupos(Ultimo).FiltroRepeticoesQP.Quantidade(Q) = 0
        Next

        ReDim GruposPPosicao.Grupos(Ultimo).FiltroRepeticoesMP.Quantidade(15)
        For Q As Byte = 0 To GruposPPosicao.Grupos(Ultimo).FiltroRepeticoesMP.Quantidade.Length - 1
            GruposPPosicao.Grupos(Ultimo).FiltroRepeticoesMP.Quantidade(Q) = 0
        Next
        ' The new group is the last element, and making it ElFiltroGruposPares puts it in slot 0.
        ElFiltroGruposPares = GruposPPosicao.Grupos.Length - 1
        ImpostaBarraGruposPares()
        ' ImpostaBarraGruposPares sets Maximum to length + 1 for three or more groups and pins
        ' Value at 2 for two groups, so Value = length stays within range. AssegnaGruposPorPosicao
        ' then derives ElFiltroGruposPares = length - 1 from it. With one group the bar stays at
        ' 2, and the clamp in AssegnaGruposPorPosicao brings the index back to 0.
        If GruposPPosicao.Grupos.Length >= 2 Then Lotofacil.BarraGruposPares.Value = GruposPPosicao.Grupos.Length
        AssegnaGruposPorPosicao()

        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' Returns the number for the next default title: the highest N among titles of the form "Grupo
    ''' N", plus one, or 1 when there are no groups. Mid from character 7 takes what follows "Grupo
    ''' ". Titles that don't start with "Grupo", or whose tail is not numeric, are ignored. For the
    ''' titles "Grupo 2", "Grupo 5" and "Finais" the result is 6; if only renamed titles exist, GI
    ''' stays 0 and the result is 1.
    ''' </summary>
    Public Function TrovaUltimoGrupoPares() As Integer
        Dim IndiceGruppo As Integer = 0
        If IsNothing(GruposPPosicao.Grupos) Then
            IndiceGruppo = 1
        Else
            Dim GI As Integer = 0
            For Cgd As Integer = 0 To GruposPPosicao.Grupos.Length - 1
                If Mid(GruposPPosicao.Grupos(Cgd).Titolo, 1, 5) = "Grupo" And
                    IsNumeric(Mid(GruposPPosicao.Grupos(Cgd).Titolo, 7)) Then
                    GI = Math.Max(CInt(Mid(GruposPPosicao.Grupos(Cgd).Titolo, 7)), GI)
                End If
            Next
            IndiceGruppo = GI + 1
        End If
        Return IndiceGruppo
    End Function

    ''' <summary>
    ''' Sizes the scrollbar that picks which pair of groups is shown. With two or fewer groups both
    ''' fit on screen, so the bar is pinned at 2 and disabled. With more, Maximum is length + 1 and
    ''' LargeChange 2. A scrollbar's highest user-reachable value is Maximum - LargeChange + 1, so
    ''' the bar reaches length, which maps to the last group in slot 0. For 5 groups: Maximum 6, top
    ''' value 5, ElFiltroGruposPares 4, showing groups 4 and 3.
    ''' </summary>
    Public Sub ImpostaBarraGruposPares()
        'alterara barra	
        If IsNothing(GruposPPosicao.Grupos) Then
            Lotofacil.BarraGruposPares.Maximum = 2
            Lotofacil.BarraGruposPares.Value = 2
            Lotofacil.BarraGruposPares.Enabled = False
            Lotofacil.BarraGruposPares.LargeChange = 1
        Else
            If GruposPPosicao.Grupos.Length > 2 Then
                Lotofacil.BarraGruposPares.Maximum = GruposPPosicao.Grupos.Length + 1
                Lotofacil.BarraGruposPares.Enabled = True
                Lotofacil.BarraGruposPares.LargeChange = 2
            Else
                Lotofacil.BarraGruposPares.Maximum = 2
                Lotofacil.BarraGruposPares.Value = 2
                Lotofacil.BarraGruposPares.Enabled = False
                Lotofacil.BarraGruposPares.LargeChange = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes both slots from GruposPPosicao.Grupos: it picks the shown pair from the scrollbar,
    ''' colours each position label from the group's flags and rewrites the filter summary text. It
    ''' depends on the controls made by DisegnaGruposPares. If a lookup by name finds nothing, the
    ''' resulting exception is caught and passed to InviaEmailErrori. M_ControllaGruposPorPosicao is
    ''' called after the Try block, so it runs either way.
    ''' </summary>
    Public Sub AssegnaGruposPorPosicao()
        Dim Chiamato As String = New StackTrace().GetFrame(1).GetMethod.Name

        Try
            Dim LabelSemGruppi As New Label
            ' A missing control makes the next line throw into the Catch below.
            LabelSemGruppi = CType(Lotofacil.PanelGruposPares.Controls("SemGruposPares"), Label)
            LabelSemGruppi.Visible = False

            If Not IsNothing(GruposPPosicao.Grupos) Then
                'caricamento GruppiPPosizione	
                Dim gb As Integer = 0
                ' The bar value is one above the index of the group in slot 0. Two groups: value 2
                ' gives index 1, so slot 0 shows group 1 and slot 1 shows group 0. One group: the
                ' bar is still 2 and index 1 is past the end, so the index is clamped to 0 and
                ' slot 1's box is hidden.
                ElFiltroGruposPares = Lotofacil.BarraGruposPares.Value - 1
                If ElFiltroGruposPares > GruposPPosicao.Grupos.Length - 1 Then
                    ElFiltroGruposPares = GruposPPosicao.Grupos.Length - 1
                    Dim PrimoGB As New GroupBox
                    PrimoGB = CType(Lotofacil.PanelGruposPares.Controls("GBGruposPares1"), GroupBox)
                    PrimoGB.Visible = False
                End If

                ' Fills slot 0 with group ElFiltroGruposPares and slot 1 with the group before it.
                ' The group index walks down while gb counts the slot up, which matches the
                ' ElFiltroGruposPares - slot formula in the click handlers.
                For Cgr As Integer = ElFiltroGruposPares To ElFiltroGruposPares - 1 Step -1
                    ' With a single group ElFiltroGruposPares is 0, so the second pass reaches
                    ' -1. Exit For leaves the loop here, and the M_ControllaGruposPorPosicao
                    ' call after the Try block still runs on that path.
                    If Cgr = -1 Then Exit For
                    Dim GruppiPP As New GroupBox
                    GruppiPP = CType(Lotofacil.PanelGruposPares.Controls("GBGruposPares" & gb), GroupBox)
                    GruppiPP.Text = GruposPPosicao.Grupos(Cgr).Titolo
                    GruppiPP.Visible = True

                    Dim QFDU As Byte = 0

                    For Cp As Byte = 0 To GruposPPosicao.Grupos(Cgr).Posicoes.Length - 1
                        Dim LabPos As New Label
                        LabPos = CType(GruppiPP.Controls("LGruposPares_" & gb & "_" & Cp), Label)
                        ' Only positions below DezJogo are offered. Hidden positions are also
                        ' reset to 0 in the data, so a selected position that is no longer shown
                        ' cannot keep counting in the filters or in ControllaGruposPorPosicao.
                        If Cp < DezJogo Then
                            LabPos.Visible = True
                            ' Bisque marks an unselected position and Tomato a selected one;
                            ' LpGruposPares_Click uses the same two colours when toggling.
                            If GruposPPosicao.Grupos(Cgr).Posicoes(Cp) = 0 Then
                                LabPos.BackColor = Color.Bisque
                            Else
                                LabPos.BackColor = Color.Tomato
                                QFDU += 1    'filtro dezendue		
                            End If
                        Else
                            LabPos.Visible = False
                            GruposPPosicao.Grupos(Cgr).Posicoes(Cp) = 0
                        End If
                    Next
                    'LLFiltriIldue									
                    Dim CPosizPan As Control = GruppiPP.Controls("PanelFiltro_" & gb)
                    Dim LabDueF As Control = CPosizPan.Controls("LabelFiltro_" & gb)
                    ' The summary is rebuilt from scratch on every refresh. Numbers are listed
                    ' 1-based (index + 1), while the count-based filters list their indices as
                    ' they are, because each index is itself the allowed count.
                    LabDueF.Text = "Dezenas nas posições" & vbNewLine

                    If Not GruposPPosicao.Grupos(Cgr).FiltroDezenas.ApenasNasPosicoes Then
                        LabDueF.Text &= "As dezenas selecionadas podem aparecere fora das posições selecionadas" & vbNewLine
                    Else
                        LabDueF.Text &= "As dezenas selecionadas podem aparecere apenas dentro das posições selecionadas" & vbNewLine
                    End If
                    LabDueF.Text &= "Dezenas nas posições" & vbNewLine

                    For d As Byte = 0 To GruposPPosicao.Grupos(Cgr).FiltroDezenas.Dezenas.Length - 1
                        If GruposPPosicao.Grupos(Cgr).FiltroDezenas.Dezenas(d) = 1 Then
                            LabDueF.Text &= Format(d + 1, "") & ", "
                        End If
                    Next
                    LabDueF.Text &= vbNewLine
                    LabDueF.Text &= "Quantidade de dezenas" & vbNewLine
                    For q As Byte = 0 To GruposPPosicao.Grupos(Cgr).FiltroDezenas.Quantidade.Length - 1
                        If GruposPPosicao.Grupos(Cgr).FiltroDezenas.Quantidade(q) = 1 Then
                            LabDueF.Text &= Format(q, "") & ", "
                        End If
                    Next
                    LabDueF.Text &= vbNewLine & vbNewLine
                    LabDueF.Text &= "Pares/Ímpares" & vbNewLine
                    For p As Byte = 0 To GruposPPosicao.Grupos(Cgr).FiltroPares.Quantidade.Length - 1
                        If GruposPPosicao.Grupos(Cgr).FiltroPares.Quantidade(p) = 1 Then
                            LabDueF.Text &= Format(p, "") & ", "
                        End If
                    Next
                    LabDueF.Text &= vbNewLine & vbNewLine

                    LabDueF.Text &= "Nove fora" & vbNewLine
                    For n As Byte = 0 To GruposPPosicao.Grupos(Cgr).FiltroNovefora.Quantidade.Length - 1
                        If GruposPPosicao.Grupos(Cgr).FiltroNovefora.Quantidade(n) = 1 Then
                            LabDueF.Text &= Format(n, "") & ", "
                        End If
                    Next
                    LabDueF.Text &= vbNewLine & vbNewLine

                    LabDueF.Text &= "Repetições Qualquer Posição" & vbNewLine
                    For R As Byte = 0 To GruposPPosicao.Grupos(Cgr).FiltroRepeticoesQP.Quantidade.Length - 1
                        If GruposPPosicao.Grupos(Cgr).FiltroRepeticoesQP.Quantidade(R) = 1 Then
                            LabDueF.Text &= Format(R, "") & ", "
                        End If
                    Next
                    LabDueF.Text &= vbNewLine & vbNewLine

                    LabDueF.Text &= "Repetições Mesma Posição" & vbNewLine
                    For R As Byte = 0 To GruposPPosicao.Grupos(Cgr).FiltroRepeticoesMP.Quantidade.Length - 1
                        If GruposPPosicao.Grupos(Cgr).FiltroRepeticoesMP.Quantidade(R) = 1 Then
                            LabDueF.Text &= Format(R, "") & ", "
                        End If
                    Next
                    LabDueF.Text &= vbNewLine & vbNewLine

                    LabDueF.Text &= "Somas" & vbNewLine
                    ' FiltroSomas is Nothing for groups that never had sums set. Only entries
                    ' flagged 1 are listed, shown by their sum value.
                    If Not IsNothing(GruposPPosicao.Grupos(Cgr).FiltroSomas) Then
                        For Cz As Byte = 0 To GruposPPosicao.Grupos(Cgr).FiltroSomas.Length - 1
                            If GruposPPosicao.Grupos(Cgr).FiltroSomas(Cz).UnoOuZero = 1 Then
                                LabDueF.Text &= Format(GruposPPosicao.Grupos(Cgr).FiltroSomas(Cz).ValoreSomma, "") & ", "
                            End If
                        Next
                    End If

                    gb += 1
                Next

            Else
                'nuovo caricamento	
                For gb As Byte = 0 To 1
                    Dim PanGruppi As New GroupBox
                    PanGruppi = CType(Lotofacil.PanelGruposPares.Controls("GBGruposPares" & Format(gb, "")), GroupBox)
                    PanGruppi.Visible = False
                Next
                LabelSemGruppi.Visible = True
                LabelSemGruppi.BringToFront()

            End If

        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
        M_AsteriscoTabControls.M_ControllaGruposPorPosicao()


    End Sub

    ''' <summary>
    ''' Returns True as soon as any of group G's positions is flagged 1. The filters dialog is
    ''' opened only for a group with at least one position, because every filter counts over the
    ''' chosen positions.
    ''' </summary>
    Public Function PosicoesNoGrupoSelecionadas(G As Integer) As Boolean
        Dim PosizioniSelecionate As Boolean = False
        For P As Byte = 0 To GruposPPosicao.Grupos(G).Posicoes.Length - 1
            If GruposPPosicao.Grupos(G).Posicoes(P) = 1 Then
                PosizioniSelecionate = True
                Exit For
            End If
        Next
        Return PosizioniSelecionate
    End Function

    ''' <summary>
    ''' Opens the GruposPorPosicao dialog on the group shown in the clicked slot. Draws must be
    ''' loaded first, and the group needs at least one position. The group is handed over through
    ''' ProG and GruposP. On OK, each filter array is copied back element by element into the stored
    ''' group and the slots are redrawn. The dialog's default instance is disposed whichever button
    ''' closed it. The final M_ControllaGruposPorPosicao call runs on every path, including the two
    ''' message-box exits.
    ''' </summary>
    Public Sub LL_Filtros_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        If IsNothing(Sorteios) Then
            MsgBox("Baixar os sorteios!", MsgBoxStyle.Exclamation)
        Else
            Dim IndiceGrupo As Byte = CByte(Val(sender.AccessibleName))
            ' Slot 0 holds group ElFiltroGruposPares and slot 1 the group before it, the same
            ' pairing AssegnaGruposPorPosicao uses. With ElFiltroGruposPares 4, a click in slot 1
            ' edits group 3.
            Dim G As Integer = ElFiltroGruposPares - IndiceGrupo
            If PosicoesNoGrupoSelecionadas(G) Then
                GruposPorPosicao.ProG = G
                GruposPorPosicao.GruposP = GruposPPosicao.Grupos(G)
                If GruposPorPosicao.ShowDialog() = DialogResult.OK Then
                    ' The copy loops run over the dialog's array lengths and write into the stored
                    ' arrays, which NovoGrupoPares and CaricaGruposPares create at the same fixed
                    ' sizes.
                    GruposPPosicao.Grupos(G).FiltroDezenas.ApenasNasPosicoes = GruposPorPosicao.GruposP.FiltroDezenas.ApenasNasPosicoes
                    For D As Byte = 0 To GruposPorPosicao.GruposP.FiltroDezenas.Dezenas.Length - 1
                        GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas(D) = GruposPorPosicao.GruposP.FiltroDezenas.Dezenas(D)
                    Next
                    For Q As Byte = 0 To GruposPorPosicao.GruposP.FiltroDezenas.Quantidade.Length - 1
                        GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade(Q) = GruposPorPosicao.GruposP.FiltroDezenas.Quantidade(Q)
                    Next
                    For Q As Byte = 0 To GruposPorPosicao.GruposP.FiltroPares.Quantidade.Length - 1
                        GruposPPosicao.Grupos(G).FiltroPares.Quantidade(Q) = GruposPorPosicao.GruposP.FiltroPares.Quantidade(Q)
                    Next
                    For Q As Byte = 0 To GruposPorPosicao.GruposP.FiltroNovefora.Quantidade.Length - 1
                        GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade(Q) = GruposPorPosicao.GruposP.FiltroNovefora.Quantidade(Q)
                    Next
                    For Q As Byte = 0 To GruposPorPosicao.GruposP.FiltroRepeticoesQP.Quantidade.Length - 1
                        GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade(Q) = GruposPorPosicao.GruposP.FiltroRepeticoesQP.Quantidade(Q)
                    Next
                    For Q As Byte = 0 To GruposPorPosicao.GruposP.FiltroRepeticoesMP.Quantidade.Length - 1
                        GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade(Q) = GruposPorPosicao.GruposP.FiltroRepeticoesMP.Quantidade(Q)
                    Next

                    ' Each pass resizes the stored FiltroSomas to FS + 1 entries, keeping what is
                    ' there. After the loop the stored list has exactly as many entries as the
                    ' dialog's list, whether that is shorter or longer than before. If the
                    ' dialog's list is Nothing, the stored list is left as it was.
                    If Not IsNothing(GruposPorPosicao.GruposP.FiltroSomas) Then
                        For FS As Byte = 0 To GruposPorPosicao.GruposP.FiltroSomas.Length - 1
                            ReDim Preserve GruposPPosicao.Grupos(G).FiltroSomas(FS)
                            GruposPPosicao.Grupos(G).FiltroSomas(FS).ValoreSomma = GruposPorPosicao.GruposP.FiltroSomas(FS).ValoreSomma
                            GruposPPosicao.Grupos(G).FiltroSomas(FS).UnoOuZero = GruposPorPosicao.GruposP.FiltroSomas(FS).UnoOuZero
                            GruposPPosicao.Grupos(G).FiltroSomas(FS).IncSoma = GruposPorPosicao.GruposP.FiltroSomas(FS).IncSoma
                        Next
                    End If
                    ' Redraws so the summary label shows the copied filters.
                    AssegnaGruposPorPosicao()
                End If
                ' Disposing the default instance means the next click gets a fresh dialog rather
                ' than one still holding this group's state.
                GruposPorPosicao.Dispose()
            Else
                MsgBox("Selecionar posições!", MsgBoxStyle.Exclamation)
            End If
        End If
        M_AsteriscoTabControls.M_ControllaGruposPorPosicao()
    End Sub

    ''' <summary>
    ''' Deletes the group in the clicked slot after confirmation. Later groups shift down one place
    ''' to close the gap and the array shrinks by one. The last remaining group is deleted by
    ''' setting Grupos to Nothing, the state every other method reads as "no groups". Example: 3
    ''' groups, slot 0 showing group 2, delete it. The shift loop runs zero times, the array drops
    ''' to 2 entries, and ElFiltroGruposPares falls from 2 to 1.
    ''' </summary>
    Public Sub LexGruposPares_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        If MsgBox("Excluir o grupo selecionado?", MsgBoxStyle.Question Or MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Dim IndiceGrupo As Byte = CByte(Val(sender.AccessibleName))
            Dim G As Integer = ElFiltroGruposPares - IndiceGrupo
            'ElimninaEle  
            If GruposPPosicao.Grupos.Length = 1 Then
                GruposPPosicao.Grupos = Nothing
            Else
                For CP As Integer = G To GruposPPosicao.Grupos.Length - 2
                    GruposPPosicao.Grupos(CP) = GruposPPosicao.Grupos(CP + 1)
                Next
                ReDim Preserve GruposPPosicao.Grupos(GruposPPosicao.Grupos.Length - 2)
                ' The index can point past the end only when the deleted group was in slot 0 and
                ' was the last element; it is then pulled back to the new last group.
                ' AssegnaGruposPorPosicao recomputes the index from the bar afterwards, with its
                ' own clamp.
                If G = ElFiltroGruposPares And ElFiltroGruposPares > GruposPPosicao.Grupos.Length - 1 Then
                    ElFiltroGruposPares = GruposPPosicao.Grupos.Length - 1
                End If
            End If
            ' The bar must be re-sized before the redraw, because AssegnaGruposPorPosicao reads
            ' its value to choose the groups.
            ImpostaBarraGruposPares()
            AssegnaGruposPorPosicao()
        End If

    End Sub

    ''' <summary>
    ''' Toggles one position of the group in the clicked label's slot, keeping the data flag and the
    ''' label colour in step. AccessibleName "1_7" means slot 1, position index 7 (caption 8), so
    ''' with ElFiltroGruposPares 4 it flips Grupos(3).Posicoes(7). Active flags are not recomputed
    ''' here; ControllaGruposPorPosicao does that when it is next called.
    ''' </summary>
    Public Sub LpGruposPares_Click(sender As Object, e As EventArgs)
        Dim paP() As String = CStr(sender.AccessibleName).Split(Chr(95)) ' "_"
        Dim p As Integer = CInt(Val(paP(0)))
        Dim Col As Integer = CInt(Val(paP(1)))
        If GruposPPosicao.Grupos(ElFiltroGruposPares - p).Posicoes(Col) = 1 Then
            GruposPPosicao.Grupos(ElFiltroGruposPares - p).Posicoes(Col) = 0
            sender.BackColor = Color.Bisque
        Else
            GruposPPosicao.Grupos(ElFiltroGruposPares - p).Posicoes(Col) = 1
            sender.BackColor = Color.Tomato
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for an even-count flag: AccessibleName gives slot and count index, and
    ''' FiltroPares.Quantidade(q) flips between 0 (LightCyan) and 1 (DodgerBlue).
    ''' </summary>
    Public Sub LqGruposPares_Click(sender As Object, e As EventArgs)
        Dim paP() As String = CStr(sender.AccessibleName).Split(Chr(95)) ' "_"
        Dim p As Integer = CInt(Val(paP(0)))
        Dim q As Integer = CInt(Val(paP(1)))
        If GruposPPosicao.Grupos(ElFiltroGruposPares - p).FiltroPares.Quantidade(q) = 1 Then
            GruposPPosicao.Grupos(ElFiltroGruposPares - p).FiltroPares.Quantidade(q) = 0
            sender.BackColor = Color.LightCyan
        Else
            GruposPPosicao.Grupos(ElFiltroGruposPares - p).FiltroPares.Quantidade(q) = 1
            sender.BackColor = Color.DodgerBlue
        End If
    End Sub


    ''' <summary>
    ''' Recomputes every Ativo flag from the stored arrays and returns whether any group is active.
    ''' Each flag is cleared first, so a stale flag never survives an edit. It must run before
    ''' ElaboraGruposPorPosicao, which only reads these flags. The numbers filter needs at least one
    ''' chosen number and at least one allowed count; every other filter is on as soon as any of its
    ''' flags is 1.
    ''' </summary>
    Public Function ControllaGruposPorPosicao() As Boolean
        Dim GruppiAttivi As Boolean = False
        GruposPPosicao.Ativo = False
        If Not IsNothing(GruposPPosicao.Grupos) Then
            For G As Integer = 0 To GruposPPosicao.Grupos.Length - 1
                GruposPPosicao.Grupos(G).Ativo = False
                Dim PosizioniSelecionate As Boolean = False
                For p As Byte = 0 To GruposPPosicao.Grupos(G).Posicoes.Length - 1
                    If GruposPPosicao.Grupos(G).Posicoes(p) = 1 Then
                        PosizioniSelecionate = True
                    End If
                Next

                GruposPPosicao.Grupos(G).FiltroDezenas.Ativo = False
                Dim FiltriDezenas As Boolean = False
                For D As Byte = 0 To GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas.Length - 1
                    If GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas(D) = 1 Then FiltriDezenas = True
                Next
                Dim FiltriQuantidade As Boolean = False
                For Q As Byte = 0 To GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade.Length - 1
                    If GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade(Q) = 1 Then FiltriQuantidade = True
                Next
                ' With no chosen number every combination would count 0, and with no allowed count
                ' every combination would fail, so both parts are required.
                If FiltriDezenas And FiltriQuantidade Then GruposPPosicao.Grupos(G).FiltroDezenas.Ativo = True

                GruposPPosicao.Grupos(G).FiltroPares.Ativo = False
                For d As Byte = 0 To GruposPPosicao.Grupos(G).FiltroPares.Quantidade.Length - 1
                    If GruposPPosicao.Grupos(G).FiltroPares.Quantidade(d) = 1 Then GruposPPosicao.Grupos(G).FiltroPares.Ativo = True
                Next

                GruposPPosicao.Grupos(G).FiltroNovefora.Ativo = False
                For nf As Byte = 0 To GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade.Length - 1
                    If GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade(nf) = 1 Then
                        GruposPPosicao.Grupos(G).FiltroNovefora.Ativo = True
                    End If
                Next

                GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Ativo = False
                For fr As Byte = 0 To GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade.Length - 1
                    If GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade(fr) = 1 Then
                        GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Ativo = True
                    End If
                Next

                GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Ativo = False
                For fr As Byte = 0 To GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade.Length - 1
                    If GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade(fr) = 1 Then
                        GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Ativo = True
                    End If
                Next

                GruposPPosicao.Grupos(G).AtivarSomas = False
                If Not IsNothing(GruposPPosicao.Grupos(G).FiltroSomas) Then
                    For Cz As Byte = 0 To GruposPPosicao.Grupos(G).FiltroSomas.Length - 1
                        If GruposPPosicao.Grupos(G).FiltroSomas(Cz).UnoOuZero = 1 Then
                            GruposPPosicao.Grupos(G).AtivarSomas = True
                        End If
                    Next
                End If

                ' A group counts as active only with at least one position and at least one
                ' filter. ElaboraGruposPorPosicao skips groups that are not active, while
                ' VerificaFiltriGruposPosicao tests the per-filter flags, not Grupos(G).Ativo,
                ' so there a filter on a group with no positions is still evaluated, with
                ' every count at zero.
                If PosizioniSelecionate And (GruposPPosicao.Grupos(G).FiltroDezenas.Ativo Or GruposPPosicao.Grupos(G).FiltroPares.Ativo Or
                    GruposPPosicao.Grupos(G).FiltroNovefora.Ativo Or
                    GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Ativo Or
                    GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Ativo Or
                    GruposPPosicao.Grupos(G).AtivarSomas) Then
                    GruposPPosicao.Grupos(G).Ativo = True
                    GruppiAttivi = True
                    GruposPPosicao.Ativo = True
                End If
            Next
        End If
        Return GruppiAttivi
    End Function

    ''' <summary>
    ''' Refreshes all flags through ControllaGruposPorPosicao, then reports whether any group,
    ''' active or not, has either repetition filter on. It returns False whenever no group is active
    ''' at all.
    ''' </summary>
    Public Function ControllaGruposPosicaoRepeticoes() As Boolean
        Dim GruppiRep As Boolean = False
        If ControllaGruposPorPosicao() Then
            If Not IsNothing(GruposPPosicao.Grupos) Then
                For G As Integer = 0 To GruposPPosicao.Grupos.Length - 1
                    If GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Ativo Or
                        GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Ativo Then
                        GruppiRep = True
                        Exit For
                    End If
                Next
            End If
        End If
        Return GruppiRep
    End Function

    ''' <summary>
    ''' Tests one candidate combination, Col holding one number per draw position, against every
    ''' active group. It returns False at the first filter that rejects it, and Exit For leaves the
    ''' group loop, so later groups are not tested. It reads the Ativo flags as they stand, so
    ''' ControllaGruposPorPosicao must have run since the last edit. When GruposPPosicao.Ativo is
    ''' False, every combination passes.
    ''' </summary>
    Public Function ElaboraGruposPorPosicao(Col() As Byte) As Boolean
        Dim PassoGruppi As Boolean = True
        'Gruppo per posizione	
        If GruposPPosicao.Ativo Then
            For G As Integer = 0 To GruposPPosicao.Grupos.Length - 1
                If Not GruposPPosicao.Grupos(G).Ativo Then Continue For
                If GruposPPosicao.Grupos(G).FiltroDezenas.Ativo Then
                    ' Example: numbers 5 and 10 chosen, positions 1 to 3 (indices 0 to 2) chosen,
                    ' and Col = 5, 7, 10, ... with no other 5 or 10. DezInPos is 2 and DezFuoriPos
                    ' is 0, so Quantidade(2) decides. Had 10 sat at index 6 instead, DezInPos
                    ' would be 1 and DezFuoriPos 1, and with ApenasNasPosicoes set that alone
                    ' rejects the combination.
                    Dim DezeneSelez As New List(Of Byte)
                    'Controllo FiltroDezenas	
                    'controllo sposizioni	
                    For Z As Byte = 0 To GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas.Length - 1
                        If GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas(Z) = 1 Then DezeneSelez.Add(CByte(Z + 1))
                    Next
                    Dim DezInPos As Byte = 0, DezFuoriPos As Byte = 0
                    For z As Byte = 0 To Col.Length - 1
                        Dim Oggetto As Byte = Col(z)
                        If GruposPPosicao.Grupos(G).Posicoes(z) = 1 Then
                            If Array.IndexOf(DezeneSelez.ToArray, Oggetto) <> -1 Then DezInPos += 1
                        Else
                            'controllo extraposizioni	
                            If Array.IndexOf(DezeneSelez.ToArray, Oggetto) <> -1 Then DezFuoriPos += 1
                        End If
                    Next
                    ' Fails when the count found is not allowed, or when ApenasNasPosicoes is set
                    ' and any chosen number lies outside the chosen positions.
                    If GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade(DezInPos) = 0 Or
                       (GruposPPosicao.Grupos(G).FiltroDezenas.ApenasNasPosicoes And DezFuoriPos > 0) Then
                        PassoGruppi = False

                        Exit For
                    End If

                End If
                If GruposPPosicao.Grupos(G).FiltroPares.Ativo Then
                    ' Counts even numbers among the chosen positions: if those positions hold 4, 7
                    ' and 12 the count is 2, and Quantidade(2) must be 1.
                    Dim ParImparePerPosizione As Byte = 0
                    For p As Byte = 0 To Col.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(p) = 1 Then
                            If Col(p) Mod 2 = 0 Then ParImparePerPosizione += 1
                        End If
                    Next
                    If GruposPPosicao.Grupos(G).FiltroPares.Quantidade(ParImparePerPosizione) = 0 Then
                        PassoGruppi = False
                        Exit For
                    End If
                End If
                If GruposPPosicao.Grupos(G).FiltroNovefora.Ativo Then

                    Dim SommaSel As Integer = 0
                    For z As Byte = 0 To Col.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(z) = 1 Then
                            SommaSel += Col(z)
                        End If
                    Next
                    ' The sum of the chosen positions is reduced by adding its decimal digits, and
                    ' from 9 up the result is passed to Leva9; the final value indexes the 0 to 8
                    ' flag array. Positions holding 3 and 20 give a sum of 23 and digits 2 + 3 =
                    ' 5, so Quantidade(5) is tested.
                    Dim Somma As String = Format(SommaSel, ""), Levaove As Integer = 0
                    For S As Byte = 0 To Somma.Length - 1
                        Levaove += CInt(Val(Somma(S)))
                    Next
                    If Levaove >= 9 Then Levaove = Leva9(Levaove)
                    If GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade(Levaove) = 0 Then
                        PassoGruppi = False
                        Exit For
                    End If

                End If
                If GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Ativo Then
                    ' Repetitions in any position: the numbers at the chosen positions of Col are
                    ' compared, ignoring order, with the numbers at the same positions of the
                    ' reference draw. Col holding 3 and 8 there against a reference holding 8 and
                    ' 11 gives one repeat, so Quantidade(1) is tested.
                    Dim UltimoSorReper As List(Of Byte) = New List(Of Byte)
                    For CL As Byte = 0 To Col.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(CL) = 1 Then UltimoSorReper.Add(Col(CL))
                    Next

                    Dim DezeneSorteio As New List(Of Byte)
                    For CL As Byte = 0 To Sorteios(Sorteios.Length - 1).Colonna.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(CL) = 1 Then
                            ' The selector's value is a draw number used as a 1-based index into
                            ' Sorteios, so draw n is read from Sorteios(n - 1).
                            DezeneSorteio.Add(Sorteios(CInt(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value - 1)).Colonna(CL))
                        End If
                    Next
                    Dim DezeneCalcolate As Byte = 0
                    For CL As Byte = 0 To UltimoSorReper.Count - 1
                        Dim Dezena As Byte = UltimoSorReper(CL)
                        If DezeneSorteio.Contains(Dezena) Then DezeneCalcolate += 1
                    Next
                    If GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade(DezeneCalcolate) = 0 Then
                        PassoGruppi = False
                        Exit For
                    End If

                End If
                If GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Ativo Then
                    ' Repetitions in the same position count only the positions where Col and the
                    ' reference draw hold the same number: 3, 8 against 8, 11 gives 0, while 3, 8
                    ' against 3, 11 gives 1.
                    Dim DezeneCalculate As Byte = 0
                    For CL As Byte = 0 To Sorteios(Sorteios.Length - 1).Colonna.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(CL) = 1 And Col(CL) = Sorteios(CInt(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value - 1)).Colonna(CL) Then DezeneCalculate += 1
                    Next
                    If GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade(DezeneCalculate) = 0 Then
                        PassoGruppi = False
                        Exit For
                    End If

                End If

                If GruposPPosicao.Grupos(G).AtivarSomas Then
                    ' The sum of the numbers at the chosen positions must match an entry of
                    ' FiltroSomas that is flagged 1.
                    Dim SommaCaloclate As Integer = 0
                    For CF As Byte = 0 To Col.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(CF) = 1 Then SommaCaloclate += Col(CF)
                    Next
                    ' TrovaSomma returns 0 when the sum is not listed, so the entry found is
                    ' also compared with the sum and an unlisted sum fails. AtivarSomas is only
                    ' true when FiltroSomas exists, so there is always an array to index.
                    Dim IndSomma As Integer = TrovaSomma(SommaCaloclate, G)
                    If GruposPPosicao.Grupos(G).FiltroSomas(IndSomma).ValoreSomma <> SommaCaloclate Or
                        GruposPPosicao.Grupos(G).FiltroSomas(IndSomma).UnoOuZero = 0 Then
                        PassoGruppi = False
                        Exit For
                    End If
                End If


            Next
        End If
        Return PassoGruppi
    End Function

    ''' <summary>
    ''' Returns the index of the first FiltroSomas entry of group G whose ValoreSomma equals Som, so
    ''' with duplicate values the earlier entry decides. FiltroSomas must exist; the callers reach
    ''' this only when AtivarSomas is set.
    ''' </summary>
    Public Function TrovaSomma(Som As Integer, G As Integer) As Integer

        Dim RitornoCF As Integer = 0
        For C As Integer = 0 To GruposPPosicao.Grupos(G).FiltroSomas.Length - 1
            If GruposPPosicao.Grupos(G).FiltroSomas(C).ValoreSomma = Som Then
                RitornoCF = C
                Exit For
            End If
        Next
        Return RitornoCF

    End Function

    ''' <summary>
    ''' Checks a draw that has already taken place, ConcN with its numbers ColSorteio in drawn
    ''' order, against the same filters as ElaboraGruposPorPosicao and explains each rejection.
    ''' Unlike that function it does not stop at the first failure. Each failed filter adds a
    ''' CRLF-terminated line naming the filter, the group title, the allowed values and the value
    ''' found. An empty string means every active filter passed.
    ''' </summary>
    Public Function VerificaFiltriGruposPosicao(ConcN As Integer, ColSorteio() As Byte) As String
        Dim ca As String = ""
        If GruposPPosicao.Ativo Then
            ' This call also refreshes all Ativo flags through ControllaGruposPorPosicao before
            ' the loop reads them. When a repetition filter is on and the draw being checked is
            ' the reference draw itself, a warning line is added and both repetition checks below
            ' skip that draw. Comparing a draw with itself would count every chosen position as a
            ' repeat.
            If ControllaGruposPosicaoRepeticoes() Then
                If Sorteios(CInt(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value - 1)).Numero = ConcN Then ca &= "Grupos por posição - Repetições - O sorteio que está sendo verificado é igual ao sorteio de referência." & vbCrLf
            End If
            For G As Integer = 0 To GruposPPosicao.Grupos.Length - 1
                ' Only active groups are checked, with the same counting rules as
                ' ElaboraGruposPorPosicao.
                If Not GruposPPosicao.Grupos(G).Ativo Then Continue For
                If GruposPPosicao.Grupos(G).FiltroDezenas.Ativo Then
                    Dim DezeneSel As New List(Of Byte)
                    'Controllo FiltroDezenas	
                    For Z As Byte = 0 To GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas.Length - 1
                        If GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas(Z) = 1 Then DezeneSel.Add(CByte(Z + 1))
                    Next
                    Dim DezinPos As Byte = 0, DezFuoriPos As Byte = 0
                    For z As Byte = 0 To ColSorteio.Length - 1
                        Dim Oggetto As Byte = ColSorteio(z)
                        If GruposPPosicao.Grupos(G).Posicoes(z) = 1 Then
                            If Array.IndexOf(DezeneSel.ToArray, Oggetto) <> -1 Then DezinPos += 1

                        Else
                            'controllo extraposizioni	
                            If Array.IndexOf(DezeneSel.ToArray, Oggetto) <> -1 Then DezFuoriPos += 1
                        End If
                    Next
                    If GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade(DezinPos) = 0 Or
                        (GruposPPosicao.Grupos(G).FiltroDezenas.ApenasNasPosicoes And DezFuoriPos > 0) Then
                        ' The reported value is DezinPos, the count found in the chosen positions,
                        ' even when the rejection came from numbers outside the positions under
                        ' ApenasNasPosicoes.
                        ca &= "Grupos por posição - Dezenas - " & GruposPPosicao.Grupos(G).Titolo &
                            ", Dezenas selecionadas " & VerificaFiltri.QuantidadeFiltrosDaUno(GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas) &
                            ", Quantidades selecionadas " & VerificaFiltri.QuantidadeFiltrosDaZero(GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade) &
                            " - No sorteio saiu " & DezinPos & vbCrLf
                    End If


                End If
                If GruposPPosicao.Grupos(G).FiltroPares.Ativo Then
                    Dim NumParineP As Byte = 0
                    For p As Byte = 0 To ColSorteio.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(p) = 1 Then
                            If ColSorteio(p) Mod 2 = 0 Then NumParineP += 1
                        End If
                    Next
                    If GruposPPosicao.Grupos(G).FiltroPares.Quantidade(NumParineP) = 0 Then _
                      ca &= "Grupos por posição - Pares/Ímpares - " & GruposPPosicao.Grupos(G).Titolo & ": Selecionados " &
                            VerificaFiltri.QuantidadeFiltrosDaZero(GruposPPosicao.Grupos(G).FiltroPares.Quantidade) &
                      " - No sorteio saiu " & NumParineP & vbCrLf
                End If
                If GruposPPosicao.Grupos(G).FiltroNovefora.Ativo Then
                    Dim SommaSel As Integer = 0
                    For z As Byte = 0 To ColSorteio.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(z) = 1 Then
                            SommaSel += ColSorteio(z)
                        End If
                    Next
                    Dim Somma As String = Format(SommaSel, ""), Levaove As Integer = 0
                    For S As Byte = 0 To Somma.Length - 1
                        Levaove += CInt(Val(Somma(S)))
                    Next
                    If Levaove >= 9 Then Levaove = Leva9(Levaove)

                    If GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade(Levaove) = 0 Then _
                          ca &= "Grupos por posição - Nove fora - " & GruposPPosicao.Grupos(G).Titolo & ": Selecionados " &
                                VerificaFiltri.QuantidadeFiltrosDaZero(GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade) &
                    " - No sorteio saiu " & Levaove & vbCrLf

                End If
                If GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Ativo Then
                    ' Skipped when the checked draw is the reference draw, a case the warning line
                    ' above already reports.
                    If Sorteios(CInt(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value - 1)).Numero <> ConcN Then
                        Dim UltimoSorteioReperito As List(Of Byte) = New List(Of Byte)
                        For CL As Byte = 0 To ColSorteio.Length - 1
                            If GruposPPosicao.Grupos(G).Posicoes(CL) = 1 Then UltimoSorteioReperito.Add(ColSorteio(CL))
                        Next
                        Dim DezeneSorteio As New List(Of Byte)
                        For CL As Byte = 0 To Sorteios(Sorteios.Length - 1).Colonna.Length - 1
                            If GruposPPosicao.Grupos(G).Posicoes(CL) = 1 Then
                                DezeneSorteio.Add(Sorteios(CInt(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value - 1)).Colonna(CL))
                            End If
                        Next
                        Dim DezeneRep As Byte = 0
                        For CL As Byte = 0 To UltimoSorteioReperito.Count - 1
                            Dim DR As Byte = UltimoSorteioReperito(CL)
                            If DezeneSorteio.Contains(DR) Then
                                DezeneRep += 1

                            End If
                        Next
                        If GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade(DezeneRep) = 0 Then _
                      ca &= "Grupos por posição - Repetições Qualquer posição - " & GruposPPosicao.Grupos(G).Titolo & ": Selecionados " &
                            VerificaFiltri.QuantidadeFiltrosDaZero(GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade) &
                        " - No sorteio saiu " & DezeneRep & vbCrLf

                    End If
                End If

                If GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Ativo Then
                    If Sorteios(CInt(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value - 1)).Numero <> ConcN Then
                        Dim DezenRep As Byte = 0
                        For CL As Byte = 0 To Sorteios(Sorteios.Length - 1).Colonna.Length - 1
                            If GruposPPosicao.Grupos(G).Posicoes(CL) = 1 And
                            ColSorteio(CL) = Sorteios(CInt(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value - 1)).Colonna(CL) Then
                                DezenRep += 1

                            End If
                        Next
                        If GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade(DezenRep) = 0 Then _
                      ca &= "Grupos por posição - Repetições Mesma posição - " & GruposPPosicao.Grupos(G).Titolo & ": Selecionados " &
                            VerificaFiltri.QuantidadeFiltrosDaZero(GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade) &
                        " - No sorteio saiu " & DezenRep & vbCrLf
                    End If
                End If
                If GruposPPosicao.Grupos(G).AtivarSomas Then
                    Dim SommaPos As Integer = 0
                    For CF As Byte = 0 To ColSorteio.Length - 1
                        If GruposPPosicao.Grupos(G).Posicoes(CF) = 1 Then SommaPos += ColSorteio(CF)
                    Next
                    Dim IndSomma As Integer = TrovaSomma(SommaPos, G)
                    ' Same rule as in ElaboraGruposPorPosicao: the sum must be listed and flagged
                    ' 1. The message lists the allowed sums through
                    ' QuantidadeFiltroSomasGruposPares.
                    If GruposPPosicao.Grupos(G).FiltroSomas(IndSomma).ValoreSomma <> SommaPos Or
                        GruposPPosicao.Grupos(G).FiltroSomas(IndSomma).UnoOuZero = 0 Then _
                        ca &= "Grupos por posição - Somas - " & GruposPPosicao.Grupos(G).Titolo & ": Selecionados " &
                            VerificaFiltri.QuantidadeFiltroSomasGruposPares(G) & " - No sorteio saiu " & SommaPos & vbCrLf

                End If
            Next
        End If
        Return ca
    End Function

    ''' <summary>
    ''' Reads the groups section of a saved file whose format number is NumFile; files below 50
    ''' carry no section and nothing is read. Later formats add fields, and each field a file lacks
    ''' gets the empty defaults NovoGrupoPares uses, so every array exists after loading. The line
    ''' order mirrors SalvaGruposPares: header, reference draw (65+) and group count. Then, per
    ''' group: title, positions, ApenasNasPosicoes with numbers and counts (69+), even counts, nove
    ''' fora (58+), two repetition lines (65+) and sums (58+).
    ''' </summary>
    Public Sub CaricaGruposPares(SR As IO.StreamReader, NumFile As Integer, SS1 As String)
        If NumFile >= 50 Then
            ' The first line is the section header that SalvaGruposPares writes; its text is not
            ' checked.
            Dim Separatore As String = SR.ReadLine
            'Grupi
            If NumFile >= 65 Then
                GruposPPosicao.Sorteio = CInt(Val(SR.ReadLine))
            Else
                If IsNothing(Sorteios) Then
                    GruposPPosicao.Sorteio = -1
                Else
                    GruposPPosicao.Sorteio = Sorteios(Sorteios.Length - 1).Numero
                End If
            End If
            AssegnaNudSorteioReferenciaRep()

            ' Group count; the per-group block below repeats this many times.
            Dim risultato As Integer = CInt(Val(SR.ReadLine))
            If risultato > 0 Then

                For C As Integer = 0 To risultato - 1
                    ' ReDim Preserve at index C leaves exactly C + 1 elements, so after the loop
                    ' Grupos holds exactly risultato groups, even if it held more before.
                    ReDim Preserve GruposPPosicao.Grupos(C)

                    GruposPPosicao.Grupos(C).Titolo = SR.ReadLine  'necessario per cambiare il titolo

                    'Grupo per Posizioni
                    Separatore = SR.ReadLine
                    Dim Unopz As Integer = Separatore.Length
                    ReDim GruposPPosicao.Grupos(C).Posicoes(19)
                    For S As Byte = 0 To GruposPPosicao.Grupos(C).Posicoes.Length - 1
                        ' Each flag is one character of the line, "1" or "0", read with Val; a
                        ' positions line of 20 characters fills indices 0 to 19.
                        GruposPPosicao.Grupos(C).Posicoes(S) = CByte(Val(Separatore(S)))
                    Next
                    If NumFile >= 69 Then
                        GruposPPosicao.Grupos(C).FiltroDezenas.ApenasNasPosicoes = CBool(SR.ReadLine)
                        Separatore = SR.ReadLine
                        'FiltroDezenas
                        ReDim GruposPPosicao.Grupos(C).FiltroDezenas.Dezenas(24)
                        ' These two loops follow the line length rather than the array size;
                        ' SalvaGruposPares writes 25 and 21 characters for these lines.
                        For d As Byte = 0 To Separatore.Length - 1
                            GruposPPosicao.Grupos(C).FiltroDezenas.Dezenas(d) = CByte(Val(Separatore(d)))
                        Next
                        Separatore = SR.ReadLine
                        ReDim GruposPPosicao.Grupos(C).FiltroDezenas.Quantidade(20)
                        For Q As Byte = 0 To Separatore.Length - 1
                            GruposPPosicao.Grupos(C).FiltroDezenas.Quantidade(Q) = CByte(Val(Separatore(Q)))
                        Next
                    Else
                        GruposPPosicao.Grupos(C).FiltroDezenas.ApenasNasPosicoes = False
                        'FiltroDezenas
                        GruposPPosicao.Grupos(C).FiltroDezenas.Dezenas = New Byte(24) {}
                        ' Files before format 69: the numbers filter starts with all flags at 0,
                        ' so it stays inactive.
                        GruposPPosicao.Grupos(C).FiltroDezenas.Quantidade = New Byte(20) {}
                    End If
                    Separatore = SR.ReadLine
                    ReDim GruposPPosicao.Grupos(C).FiltroPares.Quantidade(12)
                    For q As Byte = 0 To GruposPPosicao.Grupos(C).FiltroPares.Quantidade.Length - 1
                        GruposPPosicao.Grupos(C).FiltroPares.Quantidade(q) = CByte(Val(Separatore(q)))
                    Next
                    If NumFile >= 58 Then
                        Separatore = SR.ReadLine
                        ReDim GruposPPosicao.Grupos(C).FiltroNovefora.Quantidade(8)
                        For q As Byte = 0 To GruposPPosicao.Grupos(C).FiltroNovefora.Quantidade.Length - 1
                            GruposPPosicao.Grupos(C).FiltroNovefora.Quantidade(q) = CByte(Val(Separatore(q)))
                        Next
                        'filtro ripetizione per sorteio di riferimento	
                        ReDim GruposPPosicao.Grupos(C).FiltroRepeticoesQP.Quantidade(15)
                        ReDim GruposPPosicao.Grupos(C).FiltroRepeticoesMP.Quantidade(15)
                        If NumFile >= 65 Then
                            Separatore = SR.ReadLine
                            For q As Byte = 0 To GruposPPosicao.Grupos(C).FiltroRepeticoesQP.Quantidade.Length - 1
                                GruposPPosicao.Grupos(C).FiltroRepeticoesQP.Quantidade(q) = CByte(Val(Separatore(q)))
                            Next

                            Separatore = SR.ReadLine
                            For q As Byte = 0 To GruposPPosicao.Grupos(C).FiltroRepeticoesMP.Quantidade.Length - 1
                                GruposPPosicao.Grupos(C).FiltroRepeticoesMP.Quantidade(q) = CByte(Val(Separatore(q)))
                            Next
                        End If
                        GruposPPosicao.Grupos(C).FiltroSomas = Nothing
                        Separatore = SR.ReadLine
                        ' The sums line is either the word "nothing" or entries joined by "|",
                        ' each written as flag-value. "1-45|0-46" gives entry 0 with UnoOuZero 1
                        ' and ValoreSomma 45, and entry 1 with UnoOuZero 0 and ValoreSomma 46.
                        ' IncSoma is not part of the line.
                        If Separatore <> "nothing" Then  'c'e la somma
                            Dim SommeSp() As String = Separatore.Split("|")
                            For S As Integer = 0 To SommeSp.Length - 1
                                Dim SommaP() As String = SommeSp(S).Split("-") '0 unoOzero  1 ValoreSomma
                                ReDim Preserve GruposPPosicao.Grupos(C).FiltroSomas(S)
                                GruposPPosicao.Grupos(C).FiltroSomas(S).UnoOuZero = CByte(Val(SommaP(0)))
                                GruposPPosicao.Grupos(C).FiltroSomas(S).ValoreSomma = CInt(Val(SommaP(1)))
                            Next
                        End If

                    Else 'nessuni filtro	
                        ' Files before format 58 carry no nove fora, repetition or sums data, so
                        ' the arrays are created empty and the indexing code still has something
                        ' to read.
                        ReDim GruposPPosicao.Grupos(C).FiltroNovefora.Quantidade(8)
                        ReDim GruposPPosicao.Grupos(C).FiltroRepeticoesQP.Quantidade(15)
                        ReDim GruposPPosicao.Grupos(C).FiltroRepeticoesMP.Quantidade(15)
                        GruposPPosicao.Grupos(C).FiltroSomas = Nothing
                    End If
                Next
            End If
            ' Redraws the slots once all groups are in memory.
            AssegnaGruposPorPosicao()
        End If

    End Sub

    ''' <summary>
    ''' Writes the groups section in the newest layout read by CaricaGruposPares, one value per
    ''' line. The loader reads strictly line by line, so any change to the order or number of lines
    ''' here must be matched there. Flag arrays become strings of digits, one character per element,
    ''' so each element has to stay a single digit.
    ''' </summary>
    Public Sub SalvaGruposPares(SW As IO.StreamWriter)
        SW.WriteLine("GruposPosição")

        ' Stores the selector's current draw number, which becomes GruposPPosicao.Sorteio on the
        ' next load.
        SW.WriteLine(Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value)

        If IsNothing(GruposPPosicao.Grupos) Then
            SW.WriteLine(0)
        Else

            SW.WriteLine(GruposPPosicao.Grupos.Length)
            Dim NuovoFile As String = ""
            For G As Integer = 0 To GruposPPosicao.Grupos.Length - 1
                SW.WriteLine(GruposPPosicao.Grupos(G).Titolo)
                NuovoFile = ""
                For P As Byte = 0 To GruposPPosicao.Grupos(G).Posicoes.Length - 1
                    NuovoFile &= Format(GruposPPosicao.Grupos(G).Posicoes(P), "")
                Next
                SW.WriteLine(NuovoFile)
                ' Written as the text of a Boolean, which CBool turns back into the same value on
                ' load.
                SW.WriteLine(GruposPPosicao.Grupos(G).FiltroDezenas.ApenasNasPosicoes)
                NuovoFile = ""
                For D As Byte = 0 To GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas.Length - 1
                    NuovoFile &= Format(GruposPPosicao.Grupos(G).FiltroDezenas.Dezenas(D), "")
                Next
                SW.WriteLine(NuovoFile)
                NuovoFile = ""
                For Q As Byte = 0 To GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade.Length - 1
                    NuovoFile &= Format(GruposPPosicao.Grupos(G).FiltroDezenas.Quantidade(Q), "")
                Next
                SW.WriteLine(NuovoFile)
                NuovoFile = ""
                For Q As Byte = 0 To GruposPPosicao.Grupos(G).FiltroPares.Quantidade.Length - 1
                    NuovoFile &= Format(GruposPPosicao.Grupos(G).FiltroPares.Quantidade(Q), "")
                Next
                SW.WriteLine(NuovoFile)
                NuovoFile = ""
                For Q As Byte = 0 To GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade.Length - 1
                    NuovoFile &= Format(GruposPPosicao.Grupos(G).FiltroNovefora.Quantidade(Q), "")
                Next
                SW.WriteLine(NuovoFile)
                NuovoFile = ""
                For Q As Byte = 0 To GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade.Length - 1
                    NuovoFile &= Format(GruposPPosicao.Grupos(G).FiltroRepeticoesQP.Quantidade(Q), "")
                Next
                SW.WriteLine(NuovoFile)
                NuovoFile = ""
                For Q As Byte = 0 To GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade.Length - 1
                    NuovoFile &= Format(GruposPPosicao.Grupos(G).FiltroRepeticoesMP.Quantidade(Q), "")
                Next
                SW.WriteLine(NuovoFile)

                ' Nothing is written as the literal "nothing", the marker the loader tests for.
                ' Otherwise the entries are written as flag-value, joined by "|" with no trailing
                ' separator.
                If IsNothing(GruposPPosicao.Grupos(G).FiltroSomas) Then
                    SW.WriteLine("nothing")
                Else
                    'rimodulare c'e la somma	
                    NuovoFile = ""
                    For S As Integer = 0 To GruposPPosicao.Grupos(G).FiltroSomas.Length - 1
                        NuovoFile &= Format(GruposPPosicao.Grupos(G).FiltroSomas(S).UnoOuZero, "") & "-" & Format(GruposPPosicao.Grupos(G).FiltroSomas(S).ValoreSomma, "")
                        If S < GruposPPosicao.Grupos(G).FiltroSomas.Length - 1 Then NuovoFile &= "|"
                    Next
                    SW.WriteLine(NuovoFile)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Sets the reference-draw selector's range to 1 through the latest draw number, then picks its
    ''' value: the latest draw for -1, otherwise GruposPPosicao.Sorteio. A NumericUpDown throws when
    ''' given a value outside its range, so a stored draw above the latest one falls back to the
    ''' latest. Without loaded draws the selector is left untouched.
    ''' </summary>
    Public Sub AssegnaNudSorteioReferenciaRep()
        If Not IsNothing(Sorteios) Then
            Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Minimum = 1
            Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Maximum = Sorteios(Sorteios.Length - 1).Numero
            If GruposPPosicao.Sorteio = -1 Then
                Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value = Sorteios(Sorteios.Length - 1).Numero
            Else
                Try
                    Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value = GruposPPosicao.Sorteio
                Catch ex As Exception
                    Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Value = Sorteios(Sorteios.Length - 1).Numero
                End Try
            End If
            ' Enabled only here, once there are draws to refer to.
            Lotofacil.NUDsorteioDeReferenciaPosicaoRep.Enabled = True
        End If
    End Sub
End Module
