' Stand-in for the maker's shared library cspDrawPrint (drawing boxes and text on a printed page
' laid out on a grid of units), written from the calls in src/, not from the maker's code.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace cspDrawPrint
    Public Class clsDrawPrint
        Private G As Graphics
        Private Page As RectangleF
        Private UnitX As Single, UnitY As Single
        Private OffX As Single, OffY As Single
        Private CurPen As New Pen(Color.Black, 1)
        Private CurFont As New Font("굴림", 10)

        ''' <summary>Lays a grid of Columns x Rows units over the page; OffsetX/OffsetY (in units) shift everything drawn.</summary>
        Public Sub Set_Position(e As PrintPageEventArgs, Columns As Single, Rows As Single, OffsetX As Single, OffsetY As Single)
            G = e.Graphics
            G.SmoothingMode = SmoothingMode.AntiAlias
            G.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            Page = PrinterText.PageRect(e)
            UnitX = Page.Width / Columns
            UnitY = Page.Height / Rows
            OffX = OffsetX
            OffY = OffsetY
        End Sub

        Private Function PX(X As Single) As Single
            Return (X + OffX) * UnitX
        End Function

        Private Function PY(Y As Single) As Single
            Return (Y + OffY) * UnitY
        End Function

        ''' <summary>The pen for boxes and lines; DashPattern is used with DashStyle.Custom.</summary>
        Public Sub Pen(Brush As Brush, Width As Single, Style As DashStyle, DashPattern() As Single)
            CurPen = New Pen(Brush, Width) With {.DashStyle = Style}
            If Style = DashStyle.Custom AndAlso DashPattern IsNot Nothing AndAlso DashPattern.Length > 0 Then CurPen.DashPattern = DashPattern
        End Sub

        ''' <summary>A rectangle between two corners, or a line when they share an X or a Y.</summary>
        Public Sub myDrawBox(X1 As Single, Y1 As Single, X2 As Single, Y2 As Single)
            If X1 = X2 OrElse Y1 = Y2 Then
                G.DrawLine(CurPen, PX(X1), PY(Y1), PX(X2), PY(Y2))
            Else
                G.DrawRectangle(CurPen, Math.Min(PX(X1), PX(X2)), Math.Min(PY(Y1), PY(Y2)), Math.Abs(PX(X2) - PX(X1)), Math.Abs(PY(Y2) - PY(Y1)))
            End If
        End Sub

        ''' <summary>The font for the text drawn next.</summary>
        Public Sub Font(Name As String, Size As Single, Style As FontStyle, Unit As GraphicsUnit, CharSet As Byte, Vertical As Boolean)
            CurFont = New Font(Name, Size, Style, Unit, CharSet, Vertical)
        End Sub

        ''' <summary>
        ''' Draws Text in the cell between two corners, aligned "l", "c" or "r" and centred vertically.
        ''' Indent (1/100 inch) moves left-aligned text right, Angle rotates it about the cell's centre,
        ''' Brush colours it (black when Nothing), BoxWidth >= 0 draws the cell's border with a pen of
        ''' that width, WordWrap breaks long lines, Padding (units) keeps the text off the cell's edges.
        ''' </summary>
        Public Sub myCelText(Text As String, X1 As Single, Y1 As Single, X2 As Single, Y2 As Single, Align As String,
                             Indent As Single, Angle As Single, Brush As Brush, BoxWidth As Single, WordWrap As Boolean, Padding As Single)
            Dim R As New RectangleF(PX(X1), PY(Y1), PX(X2) - PX(X1), PY(Y2) - PY(Y1))
            If BoxWidth >= 0 Then
                Using p As New Pen(CurPen.Color, BoxWidth)
                    G.DrawRectangle(p, R.X, R.Y, R.Width, R.Height)
                End Using
            End If
            Dim Sf As New StringFormat With {.LineAlignment = StringAlignment.Center}
            Select Case LCase(Trim(Align & ""))
                Case "c" : Sf.Alignment = StringAlignment.Center
                Case "r" : Sf.Alignment = StringAlignment.Far
                Case Else
                    Sf.Alignment = StringAlignment.Near
                    R.X += Indent : R.Width -= Indent
            End Select
            If Not WordWrap Then Sf.FormatFlags = StringFormatFlags.NoWrap
            R.Inflate(-Padding * UnitX, 0)
            Dim State As GraphicsState = G.Save()
            If Angle <> 0 Then
                Dim cx As Single = R.X + R.Width / 2, cy As Single = R.Y + R.Height / 2
                G.TranslateTransform(cx, cy)
                G.RotateTransform(Angle)
                G.TranslateTransform(-cx, -cy)
            End If
            PrinterText.DrawText(G, Text & "", CurFont, If(Brush, Brushes.Black), R, Sf)
            G.Restore(State)
        End Sub
    End Class
End Namespace

''' <summary>
''' Under Mono a printer's Graphics draws text 100/72 too large, at 100/72 times its coordinates
''' (before the world transform), and clips it to the layout box as if it were not; lines and boxes
''' are right. Text drawn through here is scaled back and clipped to its box beforehand. Preview
''' graphics (screen resolution) are not affected.
''' </summary>
Friend Module PrinterText
    Private ReadOnly OnMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    Friend Sub DrawText(G As Graphics, Text As String, Font As Font, Brush As Brush, R As RectangleF, Sf As StringFormat)
        If Not OnMono OrElse G.DpiX <= 96 Then
            G.DrawString(Text, Font, Brush, R, Sf)
            Exit Sub
        End If
        Dim State As Drawing2D.GraphicsState = G.Save()
        Dim NoClip As StringFormat = DirectCast(Sf.Clone(), StringFormat)
        If (Sf.FormatFlags And StringFormatFlags.NoClip) = 0 Then G.SetClip(R, Drawing2D.CombineMode.Intersect)
        NoClip.FormatFlags = NoClip.FormatFlags Or StringFormatFlags.NoClip
        G.ScaleTransform(0.72F, 0.72F)
        G.DrawString(Text, Font, Brush, R, NoClip)
        G.Restore(State)
    End Sub

    ''' <summary>The page, turned when the page is landscape but its bounds are given upright (Mono).</summary>
    Friend Function PageRect(e As PrintPageEventArgs) As Rectangle
        Dim P As Rectangle = e.PageBounds
        If e.PageSettings.Landscape AndAlso P.Width < P.Height Then P = New Rectangle(P.Y, P.X, P.Height, P.Width)
        Return P
    End Function

    ''' <summary>The page inside its margins (see PageRect).</summary>
    Friend Function MarginRect(e As PrintPageEventArgs) As Rectangle
        Dim P As Rectangle = PageRect(e), M As Margins = e.PageSettings.Margins
        Return New Rectangle(P.X + M.Left, P.Y + M.Top, P.Width - M.Left - M.Right, P.Height - M.Top - M.Bottom)
    End Function

    Friend Sub DrawText(G As Graphics, Text As String, Font As Font, Brush As Brush, X As Single, Y As Single, Sf As StringFormat)
        DrawText(G, Text, Font, Brush, New RectangleF(X, Y, 100000, 100000), Sf)
    End Sub
End Module
