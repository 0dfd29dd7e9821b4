' Loads and saves the A4 print-layout settings of the 3A and Ind tabs in the current user's
' registry, prepares the sheet and preview of all three tabs when the form opens, and sends a test
' page to the drawing routine of the active tab. Loading reads the registry first, then sizes and
' refreshes each tab, setting the shared scale K before each one; MK multiplies by K. Selecting a
' tab checks one of three radio buttons, and the PrintPage handler picks its drawing routine from
' those buttons. Saving writes the same value names that loading reads, so the two lists must
' change together.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.Win32

Partial Public Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls of the Ind tab, declared WithEvents so that handlers can attach to them with
    ''' Handles clauses; LeggeRegistro and SalvaRegistro read and write several of them.
    ''' </summary>
    Friend WithEvents RbVolantesFolhaA4Ind_2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbVolantesFolhaA4Ind_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents NudLinhaApostasEmNumerosInd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents CbImprimirApostasEmNumerosInd As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents NudLinhaNumerosApostasInd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents CbImprimirNumApostasInd As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents NudLInhaNomeFechamentoInd As System.Windows.Forms.NumericUpDown
    Friend WithEvents CbImprimirNomeJogoInd As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CbImprimirNumeroVolanteInd As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents NudLinhaNumeroDoVolanteInd As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelBolaoInd2 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents NUDcotasBolaoInd As System.Windows.Forms.NumericUpDown
    Friend WithEvents CbAtivarBolaoInd As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Disposes the form as it closes, so the same instance cannot be shown again after it is
    ''' closed.
    ''' </summary>
    Private Sub ImprimirPapelA4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub ImprimirPapelA4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window becomes resizable only when the computer has this exact name; on every other
        ' machine the designer's border style stays.
        If My.Computer.Name = "DEV-WORKSTATION" Then FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

        Me.Text = "TelriLix - Imprimir em papel A4 (" & NomeSistemaLF & ")"

        ' Sets dotted dash styles on the three border pens before any preview is refreshed below.
        ColoreBordoRiquadro3A.DashStyle = Drawing2D.DashStyle.Dot
        ColoreBordoRiquadroInd.DashStyle = Drawing2D.DashStyle.Dot
        ColoreBordoRiquadroCom.DashStyle = Drawing2D.DashStyle.Dot

        ' The registry must be read before the sheet-sizing calls below, because they run after
        ' the checkbox and numeric values are in place, and CbAtivar1V3A and CbAtivar1VInd pick
        ' the scale.
        LeggeRegistro()

        ' Moving to index 2 raises SelectedIndexChanged whenever the index actually changes, which
        ' checks RBAtivarVolante3A, so a test print right after opening draws the 3A layout.
        TabControl1.SelectedIndex = 2
        DimFoglioComum()
        AssegnaTuttiNUDCom()
        PbVolanteCom.Refresh()

        ' K is shared by every MK call and must be set before this tab is sized and refreshed;
        ' with one ticket per sheet MK(10) gives 22, with the four-ticket layout it gives 14.
        If CbAtivar1V3A.Checked Then
            K = 2.2
            DimFoglio3A_1V()
        Else
            K = 1.4
            DimFoglio3A_4V()
        End If

        AssegnaTuttiNUD3A()
        PbVolante3A.Refresh()

        ' The Ind tab repeats the same choice, overwriting K, so K ends up holding the Ind tab's
        ' scale once loading finishes.
        If CbAtivar1VInd.Checked Then
            K = 2.2
            DimFoglioInd_1V()
        Else
            K = 1.4
            DimFoglioInd_4V()
        End If
        AssegnaTuttiNUDIndNud()
        PbVolanteInd.Refresh()

    End Sub

    ''' <summary>
    ''' Loads every setting from HKCU\Software\TelriLix. CreateSubKey makes the key if it is
    ''' missing, so on first run each GetValue returns its default.
    ''' </summary>
    Public Sub LeggeRegistro()
        ' Each value is stored as text, because SetValue turns Decimal, Boolean and Byte into
        ' strings. CDec, CBool and the implicit conversions parse those strings back, and a
        ' missing name returns the numeric or boolean default given here.
        Dim MyReg As RegistryKey = Nothing
        Try

            Dim RegKeyName As String = "Software\TelriLix"
            MyReg = Registry.CurrentUser.CreateSubKey(RegKeyName)
            Dim valore As String

            valore = "NudTopo3A"
            ' Assigning a NumericUpDown value outside its Minimum/Maximum throws, which sends
            ' control straight to the Catch block below, even when earlier values have already
            ' loaded.
            NudTopo3A.Value = CDec(MyReg.GetValue(valore, 6.5))

            valore = "NudEsq3A"
            NudEsquerda3A.Value = CDec(MyReg.GetValue(valore, 1.5))

            valore = "NudEspH3A"
            NudEspacoHorizontal3A.Value = CDec(MyReg.GetValue(valore, 1))

            valore = "NudEspV3A"
            NudEspacoVertical3A.Value = CDec(MyReg.GetValue(valore, 1))

            valore = "CbImpNumVol3A"
            CbImprimirNumeroVolante3A.Checked = MyReg.GetValue(valore, True)

            valore = "NudLinNumVol3A"
            NudLinhaNumeroDoVolante3A.Value = CDec(MyReg.GetValue(valore, 3))

            valore = "CbImpNomeJogo3A"
            CbImprimirNomeJogo3A.Checked = CBool(MyReg.GetValue(valore, True))

            valore = "NudLinNomeJogo3A"
            NudLInhaNomeFechamento3A.Value = CDec(MyReg.GetValue(valore, 6))

            valore = "CbImpNumAp3A"
            CbImprimirNumApostas3A.Checked = CBool(MyReg.GetValue(valore, True))

            valore = "NudLinNumAp3A"
            NudLinhaNumerosApostas3A.Value = CDec(MyReg.GetValue(valore, 127))

            valore = "CbImpApEmNum3A"
            CbImprimirApostasEmNumeros3A.Checked = MyReg.GetValue(valore, True)

            valore = "NudLinApEmNum3A"
            NudLinhaApostasEmNumeros3A.Value = CDec(MyReg.GetValue(valore, 127))

            valore = "NudVolFol3A"
            ' The stored value is a ticket-per-sheet count: 1, 2 and 3 select their radio button,
            ' and any other number, including the default 4, selects the fourth.
            Dim TipoVFol3A As Byte = MyReg.GetValue(valore, 4)
            If TipoVFol3A = 1 Then RbVolantesFolhaA43A_1.Checked = True : GoTo JumpTipoVFol3A
            If TipoVFol3A = 2 Then RbVolantesFolhaA43A_2.Checked = True : GoTo JumpTipoVFol3A
            If TipoVFol3A = 3 Then RbVolantesFolhaA43A_3.Checked = True : GoTo JumpTipoVFol3A
            RbVolantesFolhaA43A_4.Checked = True

JumpTipoVFol3A:

            valore = "CbAt1V3A"
            CbAtivar1V3A.Checked = MyReg.GetValue(valore, False)

            valore = "CbMarVerm3A"
            CbMarcasVermelhas3A.Checked = MyReg.GetValue(valore, True)


            valore = "NudTopoInd"
            NudTopoInd.Value = CDec(MyReg.GetValue(valore, 6.5))

            valore = "NudEsqInd"
            NudEsquerdaInd.Value = CDec(MyReg.GetValue(valore, 1.5))

            valore = "NudEspHInd"
            NudEspacoHorizontalInd.Value = CDec(MyReg.GetValue(valore, 1))

            valore = "NudEspVInd"
            NudEspacoVerticalInd.Value = CDec(MyReg.GetValue(valore, 1))

            valore = "CbImpNumVolInd"
            CbImprimirNumeroVolanteInd.Checked = MyReg.GetValue(valore, True)

            valore = "NudLinNumVolInd"
            NudLinhaNumeroDoVolanteInd.Value = CDec(MyReg.GetValue(valore, 3))

            valore = "CbImpNomeJogoInd"
            CbImprimirNomeJogoInd.Checked = CBool(MyReg.GetValue(valore, True))

            valore = "NudLinNomeJogoInd"
            NudLInhaNomeFechamentoInd.Value = CDec(MyReg.GetValue(valore, 6))

            valore = "CbImpNumApInd"
            CbImprimirNumApostasInd.Checked = CBool(MyReg.GetValue(valore, True))

            valore = "NudLinNumApInd"
            NudLinhaNumerosApostasInd.Value = CDec(MyReg.GetValue(valore, 127))

            valore = "CbImpApEmNumInd"
            CbImprimirApostasEmNumerosInd.Checked = MyReg.GetValue(valore, True)

            valore = "NudLinApEmNumInd"
            NudLinhaApostasEmNumerosInd.Value = CDec(MyReg.GetValue(valore, 127))

            valore = "NudVolFolInd"
            Dim TipoVFol As Byte = MyReg.GetValue(valore, 4)
            ' Same mapping as the 3A tab: 1 to 3 pick their own button, and anything else falls
            ' through to RbVolantesFolhaA4Ind_4.
            If TipoVFol = 1 Then RbVolantesFolhaA4Ind_1.Checked = True : GoTo JumpTipoVFol
            If TipoVFol = 2 Then RbVolantesFolhaA4Ind_2.Checked = True : GoTo JumpTipoVFol
            If TipoVFol = 3 Then RbVolantesFolhaA4Ind_3.Checked = True : GoTo JumpTipoVFol
            RbVolantesFolhaA4Ind_4.Checked = True

JumpTipoVFol:

            valore = "CbAt1VInd"
            CbAtivar1VInd.Checked = MyReg.GetValue(valore, False)

            valore = "CbMarVermInd"
            CbMarcasVermelhasInd.Checked = MyReg.GetValue(valore, True)


        Catch ex As Exception

            ' On any failure the margins, spacings, line numbers and print toggles of both tabs go
            ' back to the same defaults the GetValue calls use. The ticket-per-sheet radio buttons
            ' and the one-ticket and red-marks checkboxes are not set here.
            NudTopo3A.Value = 6.5
            NudEsquerda3A.Value = 1.5
            NudEspacoHorizontal3A.Value = 1
            NudEspacoVertical3A.Value = 1
            CbImprimirNumeroVolante3A.Checked = True
            NudLinhaNumeroDoVolante3A.Value = 3
            CbImprimirNomeJogo3A.Checked = True
            NudLInhaNomeFechamento3A.Value = 6
            CbImprimirNumApostas3A.Checked = True
            NudLinhaNumerosApostas3A.Value = 127
            CbImprimirApostasEmNumeros3A.Checked = True
            NudLinhaApostasEmNumeros3A.Value = 127

            NudTopoInd.Value = 6.5
            NudEsquerdaInd.Value = 1.5
            NudEspacoHorizontalInd.Value = 1
            NudEspacoVerticalInd.Value = 1
            CbImprimirNumeroVolanteInd.Checked = True
            NudLinhaNumeroDoVolanteInd.Value = 3
            CbImprimirNomeJogoInd.Checked = True
            NudLInhaNomeFechamentoInd.Value = 6
            CbImprimirNumApostasInd.Checked = True
            NudLinhaNumerosApostasInd.Value = 127
            CbImprimirApostasEmNumerosInd.Checked = True
            NudLinhaApostasEmNumerosInd.Value = 127

            ' Exit Sub still runs the Finally block, so the key is closed on this path too.
            Exit Sub

        Finally
            MyReg.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The confirmation box appears only when SalvaRegistro returns True; on failure SalvaRegistro
    ''' has already shown the error text.
    ''' </summary>
    Private Sub MenuP_SalvarMedidas_Salvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuP_SalvarMedidas_Salvar.Click

        If SalvaRegistro() Then
            MsgBox("Concluido!", MsgBoxStyle.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Writes every setting under the same value names LeggeRegistro reads. It returns False after
    ''' showing the exception message if any write fails, and values written before the failure stay
    ''' in the registry.
    ''' </summary>
    Public Function SalvaRegistro() As Boolean

        Dim Efetuato As Boolean = True

        Dim RegKeyName As String = "Software\TelriLix"
        Dim MyReg As RegistryKey = Nothing
        Try
            MyReg = Registry.CurrentUser.CreateSubKey(RegKeyName)
            Dim valore As String

            valore = "NudTopo3A"
            MyReg.SetValue(valore, NudTopo3A.Value)

            valore = "NudEsq3A"
            MyReg.SetValue(valore, NudEsquerda3A.Value)

            valore = "NudEspH3A"
            MyReg.SetValue(valore, NudEspacoHorizontal3A.Value)

            valore = "NudEspV3A"
            MyReg.SetValue(valore, NudEspacoVertical3A.Value)

            valore = "CbImpNumVol3A"
            MyReg.SetValue(valore, CbImprimirNumeroVolante3A.Checked)

            valore = "NudLinNumVol3A"
            MyReg.SetValue(valore, NudLinhaNumeroDoVolante3A.Value)

            valore = "CbImpNomeJogo3A"
            MyReg.SetValue(valore, CbImprimirNomeJogo3A.Checked)

            valore = "NudLinNomeJogo3A"
            MyReg.SetValue(valore, NudLInhaNomeFechamento3A.Value)

            valore = "CbImpNumAp3A"
            MyReg.SetValue(valore, CbImprimirNumApostas3A.Checked)

            valore = "NudLinNumAp3A"
            MyReg.SetValue(valore, NudLinhaNumerosApostas3A.Value)

            valore = "CbImpApEmNum3A"
            MyReg.SetValue(valore, CbImprimirApostasEmNumeros3A.Checked)

            valore = "NudLinApEmNum3A"
            MyReg.SetValue(valore, NudLinhaApostasEmNumeros3A.Value)

            valore = "NudVolFol3A"
            ' Turns the checked radio button back into the 1 to 4 code that LeggeRegistro maps, so
            ' a sheet with three tickets saves 3 and reloads into RbVolantesFolhaA43A_3.
            Dim TipoVFol As Byte
            If RbVolantesFolhaA43A_1.Checked Then
                TipoVFol = 1
            ElseIf RbVolantesFolhaA43A_2.Checked Then
                TipoVFol = 2
            ElseIf RbVolantesFolhaA43A_3.Checked Then
                TipoVFol = 3
            Else
                TipoVFol = 4
            End If
            MyReg.SetValue(valore, TipoVFol)

            valore = "CbAt1V3A"
            MyReg.SetValue(valore, CbAtivar1V3A.Checked)

            valore = "CbMarVerm3A"
            MyReg.SetValue(valore, CbMarcasVermelhas3A.Checked)

            valore = "NudTopoInd"
            MyReg.SetValue(valore, NudTopoInd.Value)

            valore = "NudEsqInd"
            MyReg.SetValue(valore, NudEsquerdaInd.Value)

            valore = "NudEspHInd"
            MyReg.SetValue(valore, NudEspacoHorizontalInd.Value)

            valore = "NudEspVInd"
            MyReg.SetValue(valore, NudEspacoVerticalInd.Value)

            valore = "CbImpNumVolInd"
            MyReg.SetValue(valore, CbImprimirNumeroVolanteInd.Checked)

            valore = "NudLinNumVolInd"
            MyReg.SetValue(valore, NudLinhaNumeroDoVolanteInd.Value)

            valore = "CbImpNomeJogoInd"
            MyReg.SetValue(valore, CbImprimirNomeJogoInd.Checked)

            valore = "NudLinNomeJogoInd"
            MyReg.SetValue(valore, NudLInhaNomeFechamentoInd.Value)

            valore = "CbImpNumApInd"
            MyReg.SetValue(valore, CbImprimirNumApostasInd.Checked)

            valore = "NudLinNumApInd"
            MyReg.SetValue(valore, NudLinhaNumerosApostasInd.Value)

            valore = "CbImpApEmNumInd"
            MyReg.SetValue(valore, CbImprimirApostasEmNumerosInd.Checked)

            valore = "NudLinApEmNumInd"
            MyReg.SetValue(valore, NudLinhaApostasEmNumerosInd.Value)

            valore = "NudVolFolInd"
            Dim TipoVFolInd As Byte
            If RbVolantesFolhaA4Ind_1.Checked Then
                TipoVFolInd = 1
            ElseIf RbVolantesFolhaA4Ind_2.Checked Then
                TipoVFolInd = 2
            ElseIf RbVolantesFolhaA4Ind_3.Checked Then
                TipoVFolInd = 3
            Else
                TipoVFolInd = 4
            End If
            MyReg.SetValue(valore, TipoVFolInd)

            valore = "CbAt1VInd"
            MyReg.SetValue(valore, CbAtivar1VInd.Checked)

            valore = "CbMarVermInd"
            MyReg.SetValue(valore, CbMarcasVermelhasInd.Checked)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Efetuato = False
        Finally
            MyReg.Close()
        End Try

        Return Efetuato

    End Function

    Private Sub ButtonFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Joins elements 0 to 9 with a comma and a space and no trailing separator; Col = {5, 12, ...,
    ''' 60} gives "5, 12, ..., 60". The array needs at least ten elements.
    ''' </summary>
    Public Function AssegnaAposta1_10(ByVal Col() As Byte) As String

        AssegnaAposta1_10 = ""
        Dim I As Byte
        For I = 0 To 9
            AssegnaAposta1_10 &= Format(Col(I), "")
            If I <> 9 Then AssegnaAposta1_10 &= ", "
        Next

    End Function

    Public Function AssegnaAposta11_(ByVal Col() As Byte) As String

        AssegnaAposta11_ = ""
        Dim I, NumElem As Byte
        NumElem = Col.Length - 1
        For I = 10 To NumElem
            AssegnaAposta11_ &= Format(Col(I), "")
            If I <> Col.Length - 1 Then AssegnaAposta11_ &= ", "
        Next

    End Function

    ''' <summary>
    ''' Scales a measurement by the current K, so the result depends on which tab was last sized.
    ''' </summary>
    Public Function MK(ByVal N As Single) As Single
        Return N * K
    End Function

    ''' <summary>
    ''' Tabs 0, 1 and 2 map to the Com, Ind and 3A radio buttons, and each case checks exactly one
    ''' of them. Any other index leaves all three unchanged. The jump only ends the Select, as
    ''' leaving the Case would.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Select Case TabControl1.SelectedIndex
            Case 0
                RBAtivarVolanteCom.Checked = True
                RBAtivarVolanteInd.Checked = False
                RBAtivarVolante3A.Checked = False
                GoTo JumpFineSelectedIndexChanged
            Case 1
                RBAtivarVolanteCom.Checked = False
                RBAtivarVolanteInd.Checked = True
                RBAtivarVolante3A.Checked = False
                GoTo JumpFineSelectedIndexChanged
            Case 2
                RBAtivarVolanteCom.Checked = False
                RBAtivarVolanteInd.Checked = False
                RBAtivarVolante3A.Checked = True
                GoTo JumpFineSelectedIndexChanged
        End Select

JumpFineSelectedIndexChanged:
    End Sub

    Private Sub PrintDocumentTestA4_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentTestA4.PrintPage

        ' Millimetres are set before dispatching, so every drawing routine works in millimetres on
        ' the page.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        ' Only the first checked button is used, in the order Com, Ind, 3A. If none is checked,
        ' the page is printed blank.
        If RBAtivarVolanteCom.Checked Then
            DisegnaRiquadriVolantesCom(e)
            Exit Sub
        End If

        If RBAtivarVolanteInd.Checked Then
            DisegnaVolantesTestInd(e)
            Exit Sub
        End If

        If RBAtivarVolante3A.Checked Then
            DisegnaVolantesTest3A(e)
            Exit Sub
        End If

    End Sub

End Class
