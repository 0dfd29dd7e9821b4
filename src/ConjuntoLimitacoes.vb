''' <summary>
''' Edits the limitation groups of one entry of Conjuntos.Conjuntos, chosen through NConjunto, on a
''' working copy that is written back only when Salvar is clicked. On load, four fixed group boxes
''' are built, the stored entries are copied into LimitacoesCopia, and the bar is set up, which
''' triggers the first redraw. The bar's value is the index of the first visible entry, so every
''' handler turns a box's slot number K into the list index Barra.Value + K. Column labels toggle
''' 0/1 flags, the quantity box opens a separate dialog that edits the quantity string, and the
''' Excluir link and Novo button remove or append entries and then reset the bar.
''' </summary>
Public Class ConjuntoLimitacoes
    ''' <summary>
    ''' Index into Conjuntos.Conjuntos; it must be set through NConjunto before the form loads,
    ''' because Load reads it straight away.
    ''' </summary>
    Private NConj As Integer
    ''' <summary>
    ''' Working copy that all edits touch; the stored list changes only in ButtonSalvar_Click.
    ''' </summary>
    Private LimitacoesCopia As New List(Of TipoConjuntoLimitacoes)
    Public WriteOnly Property NConjunto() As Integer
        Set(ByVal value As Integer)
            NConj = value
        End Set

    End Property
    ''' <summary>
    ''' The order matters: the named controls must exist before AssegnaLimitacoesCopia looks them
    ''' up, and the copy must be filled before AssegnaBarra sizes the bar from its count.
    ''' </summary>
    Private Sub ConjuntoLimitacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call DisegnaGruposLimitacoes()
        Call AssegnaListaLimitacoesCopia()
        Call AssegnaBarra()
    End Sub
    ''' <summary>
    ''' Redraws the four boxes as a window onto the list: box K shows entry Barra.Value + K, and its
    ''' title counts from 1. For example, with Value 2, box 1 shows entry 3 titled "Grupo Limitações
    ''' 4". Boxes past the end of the list are hidden.
    ''' </summary>
    Public Sub AssegnaLimitacoesCopia()
        Dim IndGruppoEff As Integer
        For K As Integer = 0 To 3
            IndGruppoEff = Barra.Value + K
            Dim Gr As New GroupBox
            Gr = PanelLimitacoes.Controls("Group" & K)
            Gr.Text = "Grupo Limitações " & IndGruppoEff + 1

            If IndGruppoEff <= LimitacoesCopia.Count - 1 Then
                For J As Byte = 0 To LimitacoesCopia(IndGruppoEff).ArQuantCol.Length - 1
                    Dim LCol As New Label
                    LCol = PanelLimitacoes.Controls("Group" & K).Controls("Lcol_" & K & "_" & J)
                    ' A flag of 1 marks the column as selected (tomato); any other value is drawn
                    ' as unselected.
                    If LimitacoesCopia(IndGruppoEff).ArQuantCol(J) = 1 Then
                        LCol.BackColor = Color.Tomato
                    Else
                        LCol.BackColor = Color.Bisque
                    End If
                Next
                Dim TbQuan As New TextBox
                TbQuan = PanelLimitacoes.Controls("Group" & K).Controls("TbQuan" & K)
                TbQuan.Text = LimitacoesCopia(IndGruppoEff).StringQuantQuant
                Gr.Visible = True
            Else
                Gr.Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' With four or fewer entries every one fits on screen, so the bar is pinned at 0 and disabled.
    ''' Otherwise Value is capped at Count - 4 so the last page stays full. For example, with 6
    ''' entries Value is at most 2, showing entries 2 to 5.
    ''' </summary>
    Public Sub AssegnaBarra()
        Barra.Minimum = 0
        If LimitacoesCopia.Count <= 4 Then
            Barra.Maximum = 0
            Barra.Value = 0
            Barra.Enabled = False
            Call AssegnaLimitacoesCopia()
        Else
            Barra.Maximum = LimitacoesCopia.Count - 1
            If Barra.Value > LimitacoesCopia.Count - 4 Then
                Barra.Value = LimitacoesCopia.Count - 4
            End If
            Barra.Enabled = True
            Call AssegnaLimitacoesCopia()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the working copy from the stored entries. Each flag array is reallocated and filled
    ''' element by element, so toggling columns here leaves the stored arrays untouched until
    ''' saving. A Nothing stored list leaves the copy empty.
    ''' </summary>
    Public Sub AssegnaListaLimitacoesCopia()
        Dim J As Integer
        Dim Lim As New TipoConjuntoLimitacoes
        LimitacoesCopia.Clear()
        If Not IsNothing(Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes) Then
            For J = 0 To Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes.Count - 1
                ReDim Lim.ArQuantCol(Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes(J).ArQuantCol.Length - 1)
                For Q As Byte = 0 To Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes(J).ArQuantCol.Length - 1
                    Lim.ArQuantCol(Q) = Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes(J).ArQuantCol(Q)
                Next
                Lim.StringQuantQuant = Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes(J).StringQuantQuant
                Lim.ListLimitacoesQuantidade = Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes(J).ListLimitacoesQuantidade
                LimitacoesCopia.Add(Lim)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Replaces the stored list with the working copy, first creating the list if it is Nothing,
    ''' then closes the form. Closing without this button discards every edit.
    ''' </summary>
    Private Sub ButtonSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalvar.Click
        If Not IsNothing(Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes) Then
            Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes.Clear()
        Else
            Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes = New List(Of TipoConjuntoLimitacoes)
        End If

        Dim Lim As New TipoConjuntoLimitacoes
        For J As Integer = 0 To LimitacoesCopia.Count - 1
            ReDim Lim.ArQuantCol(LimitacoesCopia(J).ArQuantCol.Length - 1)
            For Q As Byte = 0 To LimitacoesCopia(J).ArQuantCol.Length - 1
                Lim.ArQuantCol(Q) = LimitacoesCopia(J).ArQuantCol(Q)
            Next
            Lim.StringQuantQuant = LimitacoesCopia(J).StringQuantQuant
            Lim.ListLimitacoesQuantidade = LimitacoesCopia(J).ListLimitacoesQuantidade
            Conjuntos.Conjuntos(NConj).Limitacoes.ListaLimitacoes.Add(Lim)
        Next

        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds four hidden group boxes stacked 120 pixels apart (Y = 5, 125, 245, 365). Each box
    ''' holds an Excluir link, 16 column labels numbered 0 to 15 spaced 30 pixels apart (X = 5, 35,
    ''' ... , 455), and a read-only quantity box. The names are what AssegnaLimitacoesCopia uses to
    ''' find them, and AccessibleName stores the slot "K" or "K_J" that the click handlers parse.
    ''' </summary>
    Public Sub DisegnaGruposLimitacoes()
        Dim Inizio_X As Integer = 5
        Dim Inizio_Y As Integer = 5
        Dim Larghezza As Integer = PanelLimitacoes.Width - 10
        Dim Altezza As Integer = 115
        Dim Distanza_Y As Integer = 5

        Dim Inizio_X_LinkLabel As Integer = Larghezza - 60
        Dim Inizio_Y_LinkLabel As Integer = 20

        Dim Inizio_X_Label_Col As Integer = 5
        Dim Inizio_X_Label_Sor As Integer
        Dim Inizio_Y_Label_Col As Integer = 40
        Dim Larghezza_Label_Col As Integer = 25
        Dim Altezza_Label_Col As Integer = 20
        Dim Distanza_X_Label_Col As Integer = 5

        Dim QuanCol As Byte = 15

        Dim Inizio_X_Quantita_Gruppi As Integer = 5
        Dim Inizio_Y_Quantita_Gruppi As Integer = 80
        Dim Larghezza_Quantita_Gruppi As Integer = 200
        Dim Altezza_Quantita_Gruppi As Integer = 20

        For K As Byte = 0 To 3
            Dim Grp As New GroupBox
            Grp.Name = "Group" & K
            Grp.Text = "Grupo limitações " & K
            Grp.Size = New Size(Larghezza, Altezza)
            Grp.Location = New System.Drawing.Point(Inizio_X, Inizio_Y)

            Dim Lex As New LinkLabel
            Lex.Name = "Lex" & K
            Lex.AccessibleName = K
            Lex.Text = "Excluir"
            Lex.AutoSize = True
            Lex.Location = New System.Drawing.Point(Inizio_X_LinkLabel, Inizio_Y_LinkLabel)
            AddHandler Lex.LinkClicked, AddressOf Lex_Click
            Grp.Controls.Add(Lex)

            Inizio_X_Label_Sor = Inizio_X_Label_Col

            Dim LabelDescrizioneColonna As New Label
            LabelDescrizioneColonna.Text = "Quantidades de dezenas sorteadas nos grupos (Colunas)"
            LabelDescrizioneColonna.AutoSize = True
            LabelDescrizioneColonna.Location = New System.Drawing.Point(Inizio_X_Label_Sor, Inizio_Y_Label_Col - 20)
            Grp.Controls.Add(LabelDescrizioneColonna)

            For J As Byte = 0 To QuanCol
                Dim LCol As New Label
                LCol.Name = "Lcol_" & K & "_" & J
                LCol.AccessibleName = K & "_" & J
                LCol.Text = J
                LCol.TextAlign = Drawing.ContentAlignment.MiddleCenter
                LCol.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                LCol.AutoSize = False
                LCol.Size = New Size(Larghezza_Label_Col, Altezza_Label_Col)
                LCol.Location = New System.Drawing.Point(Inizio_X_Label_Sor, Inizio_Y_Label_Col)
                LCol.Cursor = Cursors.Hand
                AddHandler LCol.Click, AddressOf Lcol_Click
                Grp.Controls.Add(LCol)
                Inizio_X_Label_Sor = Inizio_X_Label_Sor + (Larghezza_Label_Col + Distanza_X_Label_Col)
            Next

            Dim LabelDescrizione As New Label
            LabelDescrizione.Text = "Quantidade de grupos"
            LabelDescrizione.AutoSize = True
            LabelDescrizione.Location = New System.Drawing.Point(Inizio_X_Quantita_Gruppi, Inizio_Y_Quantita_Gruppi)
            Grp.Controls.Add(LabelDescrizione)

            Dim TbQua As New TextBox
            TbQua.Name = "TbQuan" & K
            TbQua.AccessibleName = K
            TbQua.ReadOnly = True
            TbQua.BackColor = Drawing.Color.White
            TbQua.Size = New System.Drawing.Size(Larghezza_Quantita_Gruppi, Altezza_Quantita_Gruppi)
            ' The text box is placed 50 pixels past the measured width of its caption label.
            TbQua.Location = New System.Drawing.Point(Inizio_X_Quantita_Gruppi + LabelDescrizione.Width + 50, Inizio_Y_Quantita_Gruppi)
            AddHandler TbQua.Click, AddressOf TbQuan_Click
            Grp.Controls.Add(TbQua)

            Grp.Visible = False
            PanelLimitacoes.Controls.Add(Grp)
            Inizio_Y = Inizio_Y + (Altezza + Distanza_Y)
        Next
    End Sub
    Public Sub MouseEsceDaTbQuan_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LabelDescricao.Text = ""
    End Sub
    Public Sub MouseSopraTbQuan_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LabelDescricao.Text = "Click simples: abre box filtro com estatísticas"
    End Sub
    ''' <summary>
    ''' Loads Sorteios through AssegnaSorteios first if it has not been assigned. The clicked slot
    ''' plus Barra.Value gives the entry, and its flags go through TrasformaArCol; an empty result
    ''' is treated as no column selected. Only an OK result writes the edited quantity string back,
    ''' and the dialog is disposed either way.
    ''' </summary>
    Public Sub TbQuan_Click(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs)
        If IsNothing(Sorteios) Then
            AssegnaSorteios.FormArrivo = Me.Name
            AssegnaSorteios.ShowDialog()
        End If
        Dim Ig As Integer
        Ig = Barra.Value + Val(sender.AccessibleName)
        ConjuntosLimitacoesQuant.ProNconj = NConj
        Dim ArCol As Byte() = TrasformaArCol(LimitacoesCopia(Ig).ArQuantCol)
        If Not ArCol.Length = 0 Then
            ConjuntosLimitacoesQuant.ProArCol = ArCol
            ConjuntosLimitacoesQuant.ProStringQuan = LimitacoesCopia(Ig).StringQuantQuant
            If ConjuntosLimitacoesQuant.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The entry is read out, changed, and stored back into the list, then the boxes
                ' are redrawn to show the new string.
                Dim dd As TipoConjuntoLimitacoes = LimitacoesCopia(Ig)
                dd.StringQuantQuant = ConjuntosLimitacoesQuant.ProStringQuan
                LimitacoesCopia(Ig) = dd
                Call AssegnaLimitacoesCopia()
            End If
            ConjuntosLimitacoesQuant.Dispose()
        Else
            MsgBox("Selecionar pelo menos uma coluna!", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Lets through digits, backspace (8), space (32), '&gt;' (62) and ',' (44); any other key is
    ''' replaced with Chr(0), so it is not typed.
    ''' </summary>
    Public Sub TbQuan_KeyPress(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 32, 62, 44
                e.KeyChar = e.KeyChar
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub
    ''' <summary>
    ''' AccessibleName "K_J" gives the slot and the column; the flag at entry Barra.Value + K is
    ''' switched between 1 and 0, and only this label's colour is updated.
    ''' </summary>
    Public Sub Lcol_Click(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs)
        Dim Ind() As String = sender.AccessibleName.Split("_")
        Dim IndGr As Integer = Ind(0)
        Dim IndCol As Byte = Ind(1)
        If LimitacoesCopia(Barra.Value + IndGr).ArQuantCol(IndCol) = 1 Then
            LimitacoesCopia(Barra.Value + IndGr).ArQuantCol(IndCol) = 0
            sender.BackColor = Color.Bisque
        Else
            LimitacoesCopia(Barra.Value + IndGr).ArQuantCol(IndCol) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub
    ''' <summary>
    ''' After confirmation, removes the entry shown in the clicked slot. AssegnaBarra then caps the
    ''' bar value against the shorter list before the redraw. The modified flag is set whether or
    ''' not the user confirmed.
    ''' </summary>
    Public Sub Lex_Click(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs)
        If MsgBox("Excluir o filtro selecionado?", vbOKCancel + vbQuestion) = MsgBoxResult.Ok Then
            Dim Ig As Integer
            Ig = Val(sender.AccessibleName)
            LimitacoesCopia.RemoveAt(Barra.Value + Ig)
            Call AssegnaBarra()
            Call AssegnaLimitacoesCopia()
        End If
        SistemaModificatoLF = True
    End Sub
    ''' <summary>
    ''' Appends an empty entry whose flag array has DezJogo + 1 zero elements, an empty quantity
    ''' string and a new quantity list. It then scrolls to the last page so the new entry is
    ''' visible; for example, with 5 entries Value becomes 1 and entries 1 to 4 are shown.
    ''' </summary>
    Private Sub ButtonNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNovo.Click
        Dim Lim As New TipoConjuntoLimitacoes
        ReDim Lim.ArQuantCol(DezJogo)
        For W As Byte = 0 To Lim.ArQuantCol.Length - 1
            Lim.ArQuantCol(W) = 0
        Next
        Lim.StringQuantQuant = ""
        Lim.ListLimitacoesQuantidade = New List(Of Integer)
        LimitacoesCopia.Add(Lim)
        Call AssegnaBarra()
        If LimitacoesCopia.Count > 4 Then Barra.Value = LimitacoesCopia.Count - 4
    End Sub
    ''' <summary>
    ''' Scrolling only shifts the window over the list, so a redraw is all that is needed.
    ''' </summary>
    Private Sub Barra_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Barra.ValueChanged
        Call AssegnaLimitacoesCopia()
    End Sub
End Class
