Imports System.Drawing.Text
Imports System.Math

Public Class VerApostaVolante

    Friend QuadNum As Byte
    Private Col() As Byte

    Public WriteOnly Property Colonna() As String
        Set(ByVal value As String)
            Dim Articolo() As String = {"------"}
            ' The value holds the bet number, a run of six dashes, then the numbers joined by
            ' single dashes; for example "12 ------ 01-05-17" gives the title "Aposta Nº 12" and
            ' Col = {1, 5, 17}.
            Dim Arr As String() = value.Split(Articolo, StringSplitOptions.RemoveEmptyEntries)

            Text = "Aposta Nº " & Trim(Arr(0))

            Dim Memo As String() = Arr(1).Split("-"c)

            Try
                For n As Byte = 0 To UBound(Memo)
                    ' Col grows by one slot per number, so after the loop its length equals the
                    ' count of numbers read.
                    ReDim Preserve Col(n)
                    Col(n) = CByte(Val(Memo(n)))
                Next
            Catch ex As Exception
                ' A number that fails to convert or exceeds 255 ends the loop; numbers read before
                ' it stay in Col.
                MsgBox(ex.Message)
            End Try
        End Set
    End Property

    Public WriteOnly Property Rect() As Rectangle
        Set(ByVal value As Rectangle)
            ' Places the form just right of the given rectangle and 20 pixels below its top.
            Me.Location = New Point(value.X + value.Width, value.Y + 20)
        End Set
    End Property

    Private Sub PbQuadrantes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PbQuadrantes.Paint
        Dim SE, SX As Single
        Dim ImgMargY, ImgMargX As Integer
        Dim ImgW, ImgH As Integer
        Dim QuadW1, QuadH1, Q1MargY, Q1MargX As Integer
        Dim QuadW2, QuadH2, Q2MargY, Q2MargX As Integer
        Dim Q1Y, Q1X As Integer
        Dim Bd As Integer
        Dim MW, MH As Integer
        Dim ArcW, ArcH As Integer

        ImgMargY = 5
        ImgMargX = 5
        QuadW1 = 18
        QuadH1 = 25
        Q1MargX = 5
        Q1MargY = 25
        QuadW2 = 25
        QuadH2 = 40
        Q2MargX = 25
        Q2MargY = 25

        Q1Y = QuadH2
        Q1X = ImgMargY

        ' With these sizes the card is 18*5+5*6 = 120 wide and 25*5+25*4+40+25 = 290 tall, fitting
        ' a 5x5 grid below a 40 pixel header.
        ImgW = QuadW1 * 5 + Q1MargX * 6
        ImgH = QuadH1 * 5 + Q1MargY * 4 + QuadH2 + Q2MargY
        MW = 30
        MH = 30
        Bd = 1

        e.Graphics.TextRenderingHint = TextRenderingHint.AntiAliasGridFit

        Dim SBck As New SolidBrush(Color.FromArgb(255, 255, 128))
        Dim RectFormat As New Pen(Color.Red, 0.1)
        Dim stringFormat As New StringFormat

        stringFormat.LineAlignment = StringAlignment.Center
        stringFormat.Alignment = StringAlignment.Center

        Using CardPath As Drawing2D.GraphicsPath = RoundedRectPath(1, 1, ImgW, ImgH, MW, MH)
            e.Graphics.FillPath(SBck, CardPath)
            e.Graphics.DrawPath(RectFormat, CardPath)
        End Using

        Dim NumFont As New Font("arial", CSng(8.25 * FW))

        For n As Byte = 1 To 25
            Dim Rect As New Rectangle(Q1X, Q1Y, QuadW1, QuadH1)

            e.Graphics.FillRectangle(Brushes.White, Rect)
            ' A cell is shaded when its number appears anywhere in the bet.
            If Array.IndexOf(Of Byte)(Col, n) <> -1 Then
                e.Graphics.FillRectangle(Brushes.SkyBlue, Rect)
            End If
            e.Graphics.DrawRectangle(RectFormat, Rect)

            ' The "0#" pattern pads single digits, so 7 prints as "07".
            e.Graphics.DrawString(Format(n, "0#"), NumFont, Brushes.Red, Rect, stringFormat)

            ' Records the top-left corner of the QuadNum cell for the outline drawn after the
            ' loop.
            If n = QuadNum Then SE = Q1X : SX = Q1Y
            Q1X = Q1X + (QuadW1 + Q1MargX)

            If (n Mod 5 = 0) Then
                Q1X = ImgMargY
                Q1Y = Q1Y + QuadH1 + Q1MargY
            End If
        Next

        If QuadNum <> 0 Then
            Dim QuadX, QuadY As Integer
            ' The outline spans two cells plus one gap each way with 2.5 pixels of slack per side:
            ' 2*18+2*5 = 46 wide and 2*25+25+5 = 80 tall, so it surrounds the 2x2 block whose
            ' top-left cell is QuadNum.
            QuadX = QuadW1 * 2 + Q1MargX * 2
            QuadY = QuadH1 * 2 + Q1MargY + Q1MargX
            SE = SE - Q1MargX / 2 : SX = SX - Q1MargX / 2
            Using QuadPen As New Pen(Color.Blue, 2)
                e.Graphics.DrawRectangle(QuadPen, SE, SX, QuadX, QuadY)
            End Using
        End If

        NumFont.Dispose()
        stringFormat.Dispose()
        RectFormat.Dispose()
        SBck.Dispose()
    End Sub

    Function RoundedRectPath(ByVal posX As Integer, ByVal posY As Integer, ByVal totalW As Integer, ByVal totalH As Integer, ByVal arcW As Integer, ByVal arcH As Integer) As Drawing2D.GraphicsPath
        Dim P As New Drawing2D.GraphicsPath
        P.StartFigure()
        ' Each arc sits in an arcW by arcH box, so corners round with half those sizes; the four
        ' arcs run clockwise from the top-left, and CloseFigure joins them with straight edges.
        P.AddArc(posX, posY, arcW, arcH, 180, 90)
        P.AddArc(posX + totalW - arcW, posY, arcW, arcH, -90, 90)
        P.AddArc(posX + totalW - arcW, posY + totalH - arcH, arcW, arcH, 0, 90)
        P.AddArc(posX, posY + totalH - arcH, arcW, arcH, 90, 90)
        P.CloseFigure()
        Return P
    End Function
End Class
