' Builds the Lotofacil form's panel of combination-condition groups from code at runtime.
' DisegnaGruppiCondizionamentoB empties PanelCondizionamentoB and then adds two identical
' GroupBoxes, one for each index 0 and 1, each left hidden. Each group holds a 25-cell number
' grid, a row of count cells from 0 to 25, a pair of radio buttons and two contest NumericUpDowns.
' One set of click and value handlers serves both groups. Every position and size is multiplied by
' FW or FH, and any exception is sent to InviaEmailErrori with a step marker.
Imports System.Deployment.Application
Imports System.Management
Imports System.Net.Mail


Imports System.Web.Services
Imports ICSharpCode.SharpZipLib.Zip
Imports Microsoft.Web.WebView2.Core

Partial Public Class Lotofacil
    Inherits Form

    ''' <summary>
    ''' Read as the starting BackColor of each count cell built below.
    ''' </summary>
    Dim CorFundoNonAttivoB As Color
    ''' <summary>
    ''' One Font instance shared by every grid cell and count cell in both groups.
    ''' </summary>
    Dim FontFiltriB As Font

#Region "Grupos Sistemas Combinadas"
    ''' <summary>
    ''' Rebuilds the whole panel on every call, so controls, handlers and selections from a previous
    ''' call are discarded, not reused.
    ''' </summary>
    Public Sub DisegnaGruppiCondizionamentoB()
        ' Frame 1 is whoever called this method; its name is only used in the error report in the
        ' Catch block.
        Dim st As StackTrace = New StackTrace()
        Dim sf As StackFrame = st.GetFrame(1)
        Dim PrimaChiamante As String = sf.GetMethod().Name

        LabelErros.Text = Erros_GruppoCombinadas
        ' Runs before any control is created, ahead of the loop that reads CorFundoNonAttivoB and
        ' FontFiltriB.
        AssegnaColoriFondoB()

        ' Walks backwards because disposing a WinForms control removes it from its parent's
        ' Controls collection, which would shift the indexes of a forward loop.
        For i As Integer = PanelCondizionamentoB.Controls.Count - 1 To 0 Step -1
            PanelCondizionamentoB.Controls(i).Dispose()
        Next
        PanelCondizionamentoB.Controls.Clear()

        ' Width is in unscaled units; it is multiplied by FW where the group is sized.
        Dim GroupCondWidth As Integer = (PanelCondizionamentoB.Width - 15)
        Dim GroupCondHeight As Integer = 170

        Dim GroupCondTop As Integer = 5
        Dim LabCondTop As Integer = 5

        Dim LabCondLeft As Integer

        Dim LabCondWidth As Integer = 25
        Dim LabCondHeight As Integer = 20

        Dim IncLeft As Integer = 2
        Dim IncTop As Integer = 2

        Dim LquantW As Integer = 35
        Dim LquantH As Integer = 20

        Dim LcombB As Byte
        Dim subchiamante As String = ""

        Dim LabTitoloLeft As Integer = 145
        Dim LabTitoloTop As Integer = 37

        Dim DelLeft As Integer = 15
        Dim LimpOrdLeft As Integer = 10
        Dim PanLabelLeft As Integer = 18
        Dim PanLabelTop As Integer = 70
        Dim LabQuantTop As Integer
        Dim PanAllLeft As Integer = 220
        Dim PanAllTop As Integer = 10

        Dim NumInizioTxtLeft As Integer = 490
        Dim NumFineTxtLeft As Integer = 630

        Dim NumInizioTop As Integer = 65
        Dim NumFineTop As Integer = 55

        Try

            Dim comb As Integer
            Dim h As Integer
            ' Exactly two groups are built; the index comb becomes the suffix of each group's
            ' control names.
            For comb = 0 To 1

                'Faccio disegnare
                subchiamante = "" & comb & ".1"

                LabCondLeft = 5

                Dim CondGroup As New GroupBox
                ' The same names, such as LcondB3 or LquantB10, occur in both groups, so a control
                ' is identified by name only within its GroupBox; the group itself is found
                ' through "boxB" plus the index.
                CondGroup.Name = "boxB" & Format(comb, "")
                CondGroup.AccessibleName = Format(comb, "")
                ' GroupCondTop grows by 175 per group, so group 0 starts at 5 and group 1 at 180,
                ' leaving 5 units below each 170-high box.
                CondGroup.Location = New Point(5 * FW, GroupCondTop * FH)
                CondGroup.Size = New Size(GroupCondWidth * FW, GroupCondHeight * FH)
                CondGroup.AutoSize = False

                subchiamante = "" & comb & ".2"

                Dim LimpOrdCond As New Label
                LimpOrdCond.Text = "Limpar"
                LimpOrdCond.BackColor = Color.Transparent
                LimpOrdCond.Font = New Font("arial", 8.25 * FW, FontStyle.Underline, GraphicsUnit.Point)
                LimpOrdCond.ForeColor = Color.Blue
                LimpOrdCond.Cursor = Cursors.Hand
                ' Both groups share LimparB_Click, so the index in Name and AccessibleName is the
                ' only per-control record of which group was clicked.
                AddHandler LimpOrdCond.Click, AddressOf LimparB_Click
                LimpOrdCond.Name = "LimparB" & Format(comb, "")
                LimpOrdCond.Location = New Point(LabTitoloLeft * FW, LabTitoloTop * FH)
                LimpOrdCond.AccessibleName = comb
                LimpOrdCond.AutoSize = True

                subchiamante = "" & comb & ".3"

                CondGroup.Controls.Add(LimpOrdCond)


                subchiamante = "" & comb & ".4"

                Dim DelOrdCond As New Label
                DelOrdCond.Text = "Excluir grupo"
                DelOrdCond.BackColor = Color.Transparent
                DelOrdCond.Font = New Font("arial", 8.25 * FW, FontStyle.Underline, GraphicsUnit.Point)
                DelOrdCond.ForeColor = Color.Blue
                DelOrdCond.Cursor = Cursors.Hand
                AddHandler DelOrdCond.Click, AddressOf DeleteBoxB_Click
                DelOrdCond.Name = "Del" & Format(comb, "")
                ' Placed 80 units in from the group's right edge; DelLeft supplies the vertical
                ' position.
                DelOrdCond.Location = New Point((GroupCondWidth - 80) * FW, DelLeft * FH)
                DelOrdCond.AccessibleName = comb
                DelOrdCond.AutoSize = True


                subchiamante = "" & comb & ".5"

                CondGroup.Controls.Add(DelOrdCond)


                subchiamante = "" & comb & ".6"

                Dim PanLabel As New Label
                PanLabel.BackColor = Color.Transparent
                PanLabel.AutoSize = True
                PanLabel.Height = 16
                PanLabel.Text = "Selecionar dezenas"
                PanLabel.Location = New Point(LimpOrdLeft * FW, PanLabelLeft * FH)

                subchiamante = "" & comb & ".7"

                CondGroup.Controls.Add(PanLabel)


                'Coloco tabella cerchi ordinazzione
                subchiamante = "" & comb & ".8"

                ' LcombB runs from 0 to 24 across the grid: it is the label's AccessibleName and
                ' name suffix, and LcombB + 1 is the number shown.
                LcombB = 0
                LabCondLeft = 10
                LabCondTop = 37
                Dim b As Byte
                Dim row As Byte
                ' The inner loop moves right by 27 (25 + 2) and the outer loop moves down by 22
                ' (20 + 2). For example, outer pass 2 and inner pass 3 give LcombB 13, text "14",
                ' left 10 + 3*27 = 91 and top 37 + 2*22 = 81.
                For b = 0 To 4
                    For row = 0 To 4
                        subchiamante = "" & comb & ".8.1"
                        Dim LabCond As New Label
                        LabCond.AccessibleName = Format(LcombB, "")
                        LabCond.Cursor = Cursors.Default
                        subchiamante = "" & comb & ".8.2"
                        LabCond.Font = FontFiltriB
                        LabCond.BorderStyle = BorderStyle.FixedSingle
                        LabCond.Name = "LcondB" & Format(LcombB, "")
                        LabCond.Text = CStr(LcombB + 1)
                        LabCond.TextAlign = ContentAlignment.MiddleCenter
                        LabCond.Location = New Point(LabCondLeft * FW, LabCondTop * FH)
                        LabCond.Size = New Size(LabCondWidth * FW, LabCondHeight * FH)

                        subchiamante = "" & comb & ".8.3"
                        AddHandler LabCond.Click, AddressOf LabCondB_Click

                        CondGroup.Controls.Add(LabCond)

                        subchiamante = "" & comb & ".8.4"
                        LabCondLeft += LabCondWidth + IncLeft
                        LcombB += 1
                    Next
                    LabCondLeft = 10
                    LabCondTop += LabCondHeight + IncTop
                Next

                subchiamante = "" & comb & ".9"
                ' The grid ends at 10 + 5*27 - 2 = 143, so the count cells start at 160, to the
                ' right of it.
                LabCondLeft = 10 + 150
                LabCondTop = LabCondTop - LabCondHeight - IncTop

                Dim PanLabelCond As New Label
                PanLabelCond.BackColor = Color.Transparent
                PanLabelCond.AutoSize = True
                PanLabelCond.Height = 16
                PanLabelCond.Text = "Escolher a quantidade de dezenas combinadas"
                PanLabelCond.Location = New Point(LabCondLeft * FW, PanLabelTop * FH)

                subchiamante = "" & comb & ".10"

                CondGroup.Controls.Add(PanLabelCond)

                subchiamante = "" & comb & ".11"
                LabQuantTop = 85
                Dim c As Byte
                ' The 26 count cells 0 to 25 step right by 37 (35 + 2). After cell 15 they wrap to
                ' a second row, so the first row holds 0 to 15 and the second holds 16 to 25.
                For c = 0 To 25

                    'titolo per il numero del quant
                    Dim LabTitolQuantB As New Label
                    ' Each cell has a caption label above it, 16 units high; the clickable cell is
                    ' drawn 16 units lower.
                    LabTitolQuantB.Name = "LtB" & Format(c, "")
                    LabTitolQuantB.Text = Format(c, "")
                    LabTitolQuantB.Location = New Point(LabCondLeft * FW, LabQuantTop * FH)
                    LabTitolQuantB.Size = New Size(LquantW * FW, 16 * FH)
                    LabTitolQuantB.AutoSize = False
                    LabTitolQuantB.TextAlign = ContentAlignment.MiddleCenter
                    LabTitolQuantB.Font = FontFiltriB
                    CondGroup.Controls.Add(LabTitolQuantB)

                    Dim LabQuantB As New Label
                    LabQuantB.AccessibleName = Format(c, "")
                    subchiamante = "" & comb & ".11.1"
                    LabQuantB.BackColor = CorFundoNonAttivoB
                    LabQuantB.Cursor = Cursors.Default
                    subchiamante = "" & comb & ".11.2"
                    LabQuantB.Font = FontFiltriB
                    LabQuantB.BorderStyle = BorderStyle.FixedSingle
                    LabQuantB.Name = "LquantB" & Format(c, "")
                    LabQuantB.TextAlign = ContentAlignment.MiddleCenter
                    LabQuantB.Location = New Point(LabCondLeft * FW, (LabQuantTop + 16) * FH)
                    LabQuantB.Size = New Size(LquantW * FW, LquantH * FH)
                    LabQuantB.BackColor = Color.Bisque
                    LabQuantB.Cursor = Cursors.Hand
                    subchiamante = "" & comb & ".11.3"
                    ' Click and hover handlers are shared by all 52 count cells in both groups;
                    ' AccessibleName carries the count 0 to 25.
                    AddHandler LabQuantB.Click, AddressOf LabQuantB_Click
                    AddHandler LabQuantB.MouseEnter, AddressOf LabQuantB_MouseEnter
                    AddHandler LabQuantB.MouseLeave, AddressOf LabQuantB_MouseLeave
                    CondGroup.Controls.Add(LabQuantB)
                    subchiamante = "" & comb & ".11.4"
                    LabCondLeft += LquantW + IncLeft
                    If c = 15 Then
                        LabCondLeft = 10 + 150
                        ' Second-row top is 85 + 20 + 16 + 2 = 123, so its cells sit at 139
                        ' against 101 for the first row.
                        LabQuantTop += LquantH + 16 + IncTop
                    End If
                Next

                ' After cell 25 LabCondLeft is 160 + 10*37 = 530, so this arrow sits just right of
                ' the last count cell on the second row; it starts hidden.
                Dim PbL As New PictureBox
                PbL.Name = "FrB" & comb
                PbL.Image = My.Resources.freccia
                PbL.Size = New Size(LquantW * FW, LquantH * FH)
                PbL.SizeMode = PictureBoxSizeMode.CenterImage
                PbL.BorderStyle = BorderStyle.None
                PbL.Cursor = Cursors.Hand
                PbL.Location = New Point(LabCondLeft * FW, (LabQuantTop + 16) * FH)
                AddHandler PbL.Click, AddressOf Pb_Click
                PbL.Visible = False
                CondGroup.Controls.Add(PbL)

                subchiamante = "" & comb & ".12"

                ' The two radio buttons get their own panel so that, as WinForms groups radio
                ' buttons by container, they toggle only each other and not those of the other
                ' group.
                Dim PanAll As New Panel
                PanAll.Name = "PanB" & Format(comb, "")
                PanAll.Location = New Point(PanAllLeft * FW, PanAllTop * FH)
                PanAll.Size = New Size(10 * FW, 10 * FH)
                'radio1
                PanAll.AutoSize = True

                Dim RbP As New RadioButton
                RbP.Name = "RbP" & Format(comb, "")
                RbP.Location = New Point(1, 1)
                ' The "must appear" option (RbP) is checked by default, so the other option (RbA)
                ' starts unchecked.
                RbP.Checked = True
                RbP.Text = ""
                RbP.Size = New Size(20, 20)
                RbP.CheckAlign = ContentAlignment.MiddleCenter
                RbP.AutoSize = False
                RbP.BackColor = Color.Tomato
                PanAll.Controls.Add(RbP)

                Dim LabRbP As New Label
                LabRbP.Text = "Dezenas que tem que comparecer na combinação"
                LabRbP.Location = New Point(30 * FW, 1)
                LabRbP.AutoSize = True
                PanAll.Controls.Add(LabRbP)

                Dim RbA As New RadioButton
                RbA.Name = "RbA" & Format(comb, "")
                RbA.Location = New Point(1, 25 * FH)
                RbA.Checked = False
                RbA.Text = ""
                RbA.Size = New Size(20, 20)
                RbA.CheckAlign = ContentAlignment.MiddleCenter
                RbA.AutoSize = False
                RbA.BackColor = Color.Violet
                PanAll.Controls.Add(RbA)

                Dim LabRbA As New Label
                LabRbA.Text = "Dezenas que não tem que comparecer na combinação"
                LabRbA.Location = New Point(30 * FW, 25 * FH)
                LabRbA.AutoSize = True
                PanAll.Controls.Add(LabRbA)

                CondGroup.Controls.Add(PanAll)


                Dim LabNinizioB As Label = New Label
                LabNinizioB.Text = "Concurso inicio"
                LabNinizioB.Location = New Point((NumInizioTxtLeft - 85) * FW, (NumInizioTop + 3) * FH)
                LabNinizioB.AutoSize = True
                LabNinizioB.Font = New Font("arial", 8.25)
                CondGroup.Controls.Add(LabNinizioB)

                ' Minimum, Maximum and Value are all 0 here, so the up-down cannot change until
                ' some other code widens the range.
                Dim NUDinizio1B As New NumericUpDown

                NUDinizio1B.Name = "NUDiB" & Format(comb, "")
                NUDinizio1B.AccessibleName = comb
                NUDinizio1B.Minimum = 0
                NUDinizio1B.Maximum = 0
                NUDinizio1B.Value = 0

                NUDinizio1B.Location = New Point(NumInizioTxtLeft * FW, NumInizioTop * FH)
                h = NUDinizio1B.Height
                ' NumFineTop (55) is used as the width; the height is the control's default height
                ' scaled by FH.
                NUDinizio1B.Size = New Size(NumFineTop * FW, h * FH)
                ' The handler is attached only after Value is set, so the initial 0 does not raise
                ' NUDinizioB_ValueChanged.
                AddHandler NUDinizio1B.ValueChanged, AddressOf NUDinizioB_ValueChanged
                CondGroup.Controls.Add(NUDinizio1B)

                Dim LabNfineB As Label = New Label
                LabNfineB.Text = "Concurso fim"
                LabNfineB.Location = New Point((NumFineTxtLeft - 75) * FW, (NumInizioTop + 3) * FH)
                LabNfineB.AutoSize = True
                LabNfineB.Font = New Font("arial", 8.25)
                CondGroup.Controls.Add(LabNfineB)

                Dim NUDfine1B As New NumericUpDown

                NUDfine1B.Name = "NUDfB" & Format(comb, "")
                NUDfine1B.AccessibleName = comb
                NUDfine1B.Minimum = 0
                NUDfine1B.Maximum = 0
                NUDfine1B.Value = 0

                NUDfine1B.Location = New Point(NumFineTxtLeft * FW, NumInizioTop * FH)
                h = NUDfine1B.Height
                NUDfine1B.Size = New Size(NumFineTop * FW, h * FH)
                ' Same order as the start control: the value is set first and
                ' NUDfineB_ValueChanged is wired afterwards.
                AddHandler NUDfine1B.ValueChanged, AddressOf NUDfineB_ValueChanged
                CondGroup.Controls.Add(NUDfine1B)

                subchiamante = "" & comb & ".22"

                PanelCondizionamentoB.Controls.Add(CondGroup)

                Dim group1 As New GroupBox
                ' The group just added is fetched back by its "boxB" name and hidden, so both
                ' groups exist but are not shown when this method returns.
                group1 = DirectCast(PanelCondizionamentoB.Controls("boxB" & comb), GroupBox)

                group1.Visible = False

                GroupCondTop += 175
            Next comb

        Catch ex As Exception
            ' subchiamante holds the last step reached. For example, a failure while building a
            ' count cell in group 1 sends a string such as "er=1.11.2&SubChiamante=" followed by
            ' the caller's name.
            Dim ChiamanteOdiergente As String = "er=" & subchiamante & "&SubChiamante=" & PrimaChiamante
            InviaEmailErrori(ex, ChiamanteOdiergente, True)
        End Try


    End Sub
#End Region
End Class
