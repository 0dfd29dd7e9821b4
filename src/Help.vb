''' <summary>
''' A pop-up help form that shows a Portuguese explanation for a named screen control and places
''' itself near a given point. Controllo, X and Y are write-only and are read only in Help_Load, so
''' they must be set before the form loads. On load, AssegnaTesto picks the text, the form takes its
''' size from the label, and the position is clamped to the screen's working area. Closing the form
''' also disposes it, so each instance is shown only once.
''' </summary>
Public Class Help

    ''' <summary>
    ''' Anchor point that the form is placed around; it is compared directly against the screen
    ''' working area's width and height.
    ''' </summary>
    Dim AsseX As Integer
    Dim AsseY As Integer
    ''' <summary>
    ''' Key used by AssegnaTesto's Select Case; if it is never set, it matches no case and the
    ''' placeholder text is shown.
    ''' </summary>
    Dim NomeControllo As String

    Public WriteOnly Property Controllo As String
        Set(value As String)
            NomeControllo = value
        End Set
    End Property

    Public WriteOnly Property X As Integer
        Set(value As Integer)
            AsseX = value
        End Set
    End Property

    Public WriteOnly Property Y As Integer
        Set(value As Integer)
            AsseY = value
        End Set
    End Property


    Private Sub Help_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LabelTesto.Text = AssegnaTesto()
        ' The form is sized from the label after its text is assigned, so the label's size must
        ' already match the new text; the extra 2 and 25 pixels are margins around it.
        Me.Width = LabelTesto.Width + 2
        Me.Height = LabelTesto.Height + 25

        Dim DimSchermoX As Integer = My.Computer.Screen.WorkingArea.Width
        Dim DimSchermoY As Integer = My.Computer.Screen.WorkingArea.Height

        Dim XTestoHelp As Integer
        Dim YTestoHelp As Integer

        ' The form is centred on AsseX unless that would cross an edge. For example, with width
        ' 400 on a 1920-wide area: AsseX 1800 gives 1800+200 > 1920, so X = 1520. AsseX 100 gives
        ' 100-200 < 1, so X = 1. AsseX 900 gives X = 700.
        If AsseX + (Me.Width / 2) > DimSchermoX Then
            XTestoHelp = DimSchermoX - Me.Width
        ElseIf AsseX - (Me.Width / 2) < 1 Then
            XTestoHelp = 1
        Else
            XTestoHelp = CInt(AsseX - (Me.Width / 2))
        End If

        ' The form normally sits 17 pixels below the anchor and flips above it when it would pass
        ' the bottom. For example, with height 125, AsseY 1000 and a 1040-high area, 1142 > 1040,
        ' so Y = 858.
        If AsseY + 17 + Me.Height > DimSchermoY Then
            YTestoHelp = AsseY - Me.Height - 17
        Else
            YTestoHelp = AsseY + 17
        End If

        Me.Location = New Point(XTestoHelp, YTestoHelp)

    End Sub

    ''' <summary>
    ''' Closing raises Help_FormClosing, which disposes the form.
    ''' </summary>
    Private Sub PbFecharHelp_Click(sender As Object, e As EventArgs) Handles PbFecharHelp.Click
        Me.Close()
    End Sub

    Private Sub Help_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' This maps a control name to its help text, with lines split by vbNewLine. The label is sized
    ''' from this text, so long lines widen the form.
    ''' </summary>
    Public Function AssegnaTesto() As String

        Dim Testo As String

        Select Case NomeControllo

            Case "PbCreaConsecutivos"
                Testo = "As combinações com sequências de dezenas consecutivas superiores ao máximo" & vbNewLine &
                    "selecionado, serão descartadas automaticamente pelo sistema."

            Case "PbJogoExcel"
                Testo = "Selecionando esta opção o sistema irá processar, com os filtros do programa," & vbNewLine &
                    "o fechamento em Excel carregado na memória."

            Case "PbJogoTradicional"
                Testo = "Selecionando esta opção o sistema irá processar o fechamento de forma tradicional," & vbNewLine &
                    "elaborando novamente todas as combinações."

            Case "PbJogoReduzido"
                Testo = "Selecionando esta opção o sistema irá processar, com os filtros do programa," & vbNewLine &
                    "o fechamento reduzido selecionado no box abaixo."

            Case "LinkLabelElaboracaoAleatoria"
                Testo = "Método aleatório 1:" & vbNewLine &
                    "Se no fechamento que está sendo gerado tem filtros ativos ou foi selecionada uma redução, o sistema irá, primeiro, " & vbNewLine &
                        "desdobrar o jogo gerando uma quantidade de combinações relativa aos filtros selecionados, para depois extrair, " & vbNewLine &
                        "a intervalos regulares, a quantidade de apostas aleatorias escolhida." & vbNewLine &
                        vbNewLine &
                    "Método aleatório 2:" & vbNewLine &
                    "O sistema irá primeiro gerar a quantidade de apostas escolhida, para depois filtrar o resultado com os filtros ativos." & vbNewLine &
                        "Se a opção ""Gerar aleatório"" estiver desativada e a opção ""Filtrar"" ativada, as apostas já geradas serão filtradas" & vbNewLine &
                        "novamente. Depois da filtragem as apostas serão em quantidade menor da escolhida." & vbNewLine &
                        vbNewLine &
                    "Método aleatório 3:" & vbNewLine &
                    "Cada aposta gerada serã automaticamente filtrada com os filtros ativos. Neste método a quantidade de apostas geradas será" & vbNewLine &
                        "a quantidade escolhida." & vbNewLine &
                        vbNewLine &
                    "Nos métodos 2 e 3, se não tiver redução ou filtros ativos, a elaboração será completamente aleatoria e o sistema irá gerar" & vbNewLine &
                        "a quantidade de apostas escolhidas, cuidando de colocar, na mesma proporção, as dezenas do jogo." & vbNewLine

            Case "LinkLabelLerTextFracoes"
                Testo = "Com esta ferramenta é possível verificar quantas combinações, de uma certa quantidade de dezenas," & vbNewLine &
                    "tem dentro de uma combinação maior e quantas vezes essas combinações foram sorteadas." & vbNewLine &
                    "É possível saber, por exemplo, quantas combinações de 10 dezena tem dentro das 16 dezenas" & vbNewLine &
                    "da moldura, quantas vezes foram sorteades e quando foi a última vez."

            ' Any unrecognised control name falls through to this fixed placeholder rather than an
            ' empty string.
            Case Else
                Testo = "unassigned.."

        End Select

        Return Testo

    End Function

End Class
