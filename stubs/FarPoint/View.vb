' Painting and user input of the stand-in grid control: headers, cells, spans, check boxes, buttons, sheet tabs,
' scroll bars, the cell editors (text box, drop-down list) and the events they raise.
Namespace FarPoint.Win.Spread

    Partial Public Class FpSpread
        Private WithEvents VBar As New VScrollBar
        Private WithEvents HBar As New HScrollBar
        Private WithEvents EditBox As New TextBox With {.BorderStyle = BorderStyle.None, .Visible = False}
        Private WithEvents EditCombo As New ComboBox With {.Visible = False, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private WithEvents HoverTimer As New Timer With {.Interval = 500}
        Private ReadOnly Tip As New ToolTip
        Private EditRow As Integer = -1, EditCol As Integer = -1
        Private Editor As Control
        Private EditSheet As SheetView
        Private Syncing As Boolean
        Private HoverPt As Point
        Private TipCell As Point = New Point(-1, -1)
        Private ResizeCol As Integer = -1, ResizeStartX As Integer, ResizeStartW As Single
        Private AnchorRow As Integer = -1
        Private ComboClosing As Boolean
        Private NeedLayout As Boolean = True

        Private Sub InitView()
            Controls.Add(VBar)
            Controls.Add(HBar)
            Controls.Add(EditBox)
            Controls.Add(EditCombo)
        End Sub

        ' ---------- geometry ----------

        Private ReadOnly Property Sh As SheetView
            Get
                Return ActiveSheet
            End Get
        End Property

        Private Function ColHeadHeight() As Integer
            Dim s = Sh
            If s Is Nothing OrElse Not s.ColumnHeader.Visible Then Return 0
            Return CInt(s.ColumnHeader.Area.RowList.Where(Function(r) r.Visible).Sum(Function(r) r.Height))
        End Function

        Private Function RowHeadWidth() As Integer
            Dim s = Sh
            If s Is Nothing OrElse Not s.RowHeader.Visible Then Return 0
            Return CInt(s.RowHeader.Area.ColList.Where(Function(c) c.Visible).Sum(Function(c) c.Width))
        End Function

        Private ReadOnly Property ShowTabs As Boolean
            Get
                Return TabStripPolicy = TabStripPolicy.Always OrElse (TabStripPolicy = TabStripPolicy.AsNeeded AndAlso Sheets.Count > 1)
            End Get
        End Property

        ''' <summary>The area cells are drawn in (below the column header, right of the row header).</summary>
        Private Function CellsRect() As Rectangle
            Dim x = RowHeadWidth(), y = ColHeadHeight()
            Dim w = ClientSize.Width - x - If(VBar.Visible, VBar.Width, 0)
            Dim h = ClientSize.Height - y - If(HBar.Visible OrElse ShowTabs, HBar.Height, 0)
            Return New Rectangle(x, y, Math.Max(0, w), Math.Max(0, h))
        End Function

        Private Function TabsRect() As Rectangle
            If Not ShowTabs Then Return Rectangle.Empty
            Dim y = ClientSize.Height - HBar.Height
            Dim w = If(HBar.Visible, CInt((ClientSize.Width - If(VBar.Visible, VBar.Width, 0)) * TabStripRatio), ClientSize.Width - If(VBar.Visible, VBar.Width, 0))
            Return New Rectangle(0, y, w, HBar.Height)
        End Function

        ''' <summary>Offset of a row's top from the first shown row (negative above it).</summary>
        Private Function RowOffset(a As CellArea, r As Integer, top As Integer) As Integer
            Dim y As Single = 0
            If r >= top Then
                For i = top To r - 1
                    If a.RowsG(i).Visible Then y += a.RowsG(i).Height
                Next
            Else
                For i = r To top - 1
                    If a.RowsG(i).Visible Then y -= a.RowsG(i).Height
                Next
            End If
            Return CInt(y)
        End Function

        Private Function ColOffset(a As CellArea, c As Integer, left As Integer) As Integer
            Dim x As Single = 0
            If c >= left Then
                For i = left To c - 1
                    If a.ColsG(i).Visible Then x += a.ColsG(i).Width
                Next
            Else
                For i = c To left - 1
                    If a.ColsG(i).Visible Then x -= a.ColsG(i).Width
                Next
            End If
            Return CInt(x)
        End Function

        ''' <summary>Pixel rectangle of a data cell (with its span) in the control; empty when the cell is hidden.</summary>
        Public Function GetCellRectangle(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer, column As Integer) As Rectangle
            EnsureLayout()
            Dim s = Sh
            If s Is Nothing OrElse row < 0 OrElse column < 0 OrElse row >= s.RowCount OrElse column >= s.ColumnCount Then Return Rectangle.Empty
            Return AreaCellRect(s.Area, row, column, CellsRect().X, CellsRect().Y, s.TopRow, s.LeftCol)
        End Function

        ''' <summary>Pixel rectangle of a column-header cell in the control.</summary>
        Public Function GetColumnHeaderCellRectangle(row As Integer, column As Integer) As Rectangle
            Dim s = Sh
            If s Is Nothing OrElse column < 0 OrElse column >= s.ColumnCount Then Return Rectangle.Empty
            Return AreaCellRect(s.ColumnHeader.Area, row, column, CellsRect().X, 0, 0, s.LeftCol)
        End Function

        ''' <summary>
        ''' The viewport index is ignored here, so every index gives the sheet's one top row. Spread
        ''' gives the top row of the viewport that is named.
        ''' </summary>
        Public Function GetViewportTopRow(viewportIndex As Integer) As Integer
            Return If(Sh Is Nothing, 0, Sh.TopRow)
        End Function
        ''' <summary>
        ''' As with the top row, the viewport index is ignored, so every index gives the sheet's one
        ''' left column.
        ''' </summary>
        Public Function GetViewportLeftColumn(viewportIndex As Integer) As Integer
            Return If(Sh Is Nothing, 0, Sh.LeftCol)
        End Function

        Private Function AreaCellRect(a As CellArea, r As Integer, c As Integer, x0 As Integer, y0 As Integer, top As Integer, left As Integer) As Rectangle
            Dim nr = Math.Min(a.RowCountI, a.RowsG.Count), nc = Math.Min(a.ColCountI, a.ColsG.Count)
            If r < 0 OrElse c < 0 OrElse r >= nr OrElse c >= nc Then Return Rectangle.Empty
            Dim sp = a.SpanAt(r, c)
            Dim r1 = r, c1 = c, r2 = r, c2 = c
            If Not sp.IsEmpty Then r1 = sp.Y : c1 = sp.X : r2 = Math.Min(sp.Bottom, nr) - 1 : c2 = Math.Min(sp.Right, nc) - 1
            Dim x = x0 + ColOffset(a, c1, Math.Min(left, nc))
            Dim y = y0 + RowOffset(a, r1, Math.Min(top, nr))
            Dim w As Single = 0, h As Single = 0
            For i = c1 To c2
                If a.ColsG(i).Visible Then w += a.ColsG(i).Width
            Next
            For i = r1 To r2
                If a.RowsG(i).Visible Then h += a.RowsG(i).Height
            Next
            If w <= 0 OrElse h <= 0 Then Return Rectangle.Empty
            Return New Rectangle(x, y, CInt(w), CInt(h))
        End Function

        Private Enum Hit
            None
            Corner
            ColHead
            RowHead
            Cell
            Tabs
        End Enum

        ''' <summary>Which part of the grid a point is on, and the row/column there.</summary>
        Private Function HitTest(p As Point, ByRef row As Integer, ByRef col As Integer) As Hit
            row = -1 : col = -1
            EnsureLayout()
            Dim s = Sh
            If s Is Nothing Then Return Hit.None
            Dim tr = TabsRect()
            If tr.Contains(p) Then
                col = TabAt(p.X)
                Return Hit.Tabs
            End If
            Dim cr = CellsRect()
            If p.X >= cr.Right OrElse p.Y >= cr.Bottom Then Return Hit.None
            ' column
            If p.X >= cr.X Then
                col = IndexAt(s.Area.ColList.Select(Function(x) If(x.Visible, x.Width, 0.0F)).ToList(), s.LeftCol, p.X - cr.X)
            Else
                col = IndexAt(s.RowHeader.Area.ColList.Select(Function(x) If(x.Visible, x.Width, 0.0F)).ToList(), 0, p.X)
            End If
            If p.Y >= cr.Y Then
                row = IndexAt(s.Area.RowList.Select(Function(x) If(x.Visible, x.Height, 0.0F)).ToList(), s.TopRow, p.Y - cr.Y)
            Else
                row = IndexAt(s.ColumnHeader.Area.RowList.Select(Function(x) If(x.Visible, x.Height, 0.0F)).ToList(), 0, p.Y)
            End If
            If p.X < cr.X AndAlso p.Y < cr.Y Then Return Hit.Corner
            If p.Y < cr.Y Then Return If(col >= 0, Hit.ColHead, Hit.None)
            If p.X < cr.X Then Return If(row >= 0, Hit.RowHead, Hit.None)
            If row < 0 OrElse col < 0 Then Return Hit.None
            ' a click inside a span belongs to its anchor cell
            Dim sp = s.Area.SpanAt(row, col)
            If Not sp.IsEmpty Then row = sp.Y : col = sp.X
            Return Hit.Cell
        End Function

        Private Shared Function IndexAt(sizes As List(Of Single), first As Integer, offset As Integer) As Integer
            Dim pos As Single = 0
            For i = first To sizes.Count - 1
                If sizes(i) <= 0 Then Continue For
                If offset >= pos AndAlso offset < pos + sizes(i) Then Return i
                pos += sizes(i)
            Next
            Return -1
        End Function

        Private Function TabWidths() As List(Of Integer)
            Dim l As New List(Of Integer)
            For Each s In Sheets
                l.Add(TextRenderer.MeasureText(s.SheetName, Font).Width + 16)
            Next
            Return l
        End Function

        Private Function TabAt(x As Integer) As Integer
            Dim pos = 2
            Dim ws = TabWidths()
            For i = 0 To ws.Count - 1
                If x >= pos AndAlso x < pos + ws(i) Then Return i
                pos += ws(i)
            Next
            Return -1
        End Function

        ' ---------- layout and scrolling ----------

        ''' <summary>Lays the view out again when the sheet changed since the last time.</summary>
        Private Sub EnsureLayout()
            If NeedLayout Then LayoutView()
        End Sub

        Private Sub LayoutView()
            If Syncing Then Return
            NeedLayout = False
            Syncing = True
            Try
                Dim s = Sh
                Dim sbH = SystemInformation.HorizontalScrollBarHeight, sbW = SystemInformation.VerticalScrollBarWidth
                If s Is Nothing Then
                    VBar.Visible = False : HBar.Visible = False
                Else
                    s.TopRow = Math.Max(0, Math.Min(s.TopRow, s.RowCount - 1))
                    s.LeftCol = Math.Max(0, Math.Min(s.LeftCol, s.ColumnCount - 1))
                    Dim totalH = s.Area.RowList.Where(Function(r) r.Visible).Sum(Function(r) r.Height)
                    Dim totalW = s.Area.ColList.Where(Function(c) c.Visible).Sum(Function(c) c.Width)
                    Dim availH = ClientSize.Height - ColHeadHeight() - If(ShowTabs, sbH, 0)
                    Dim availW = ClientSize.Width - RowHeadWidth()
                    Dim needV = VerticalScrollBarPolicy = ScrollBarPolicy.Always OrElse (VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso (totalH > availH OrElse s.TopRow > 0))
                    Dim needH = HorizontalScrollBarPolicy = ScrollBarPolicy.Always OrElse (HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso (totalW > availW - If(needV, sbW, 0) OrElse s.LeftCol > 0))
                    If needH AndAlso Not ShowTabs AndAlso Not needV AndAlso VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded Then needV = totalH > availH - sbH
                    VBar.Visible = needV
                    HBar.Visible = needH
                    Dim bottom = If(needH OrElse ShowTabs, sbH, 0)
                    VBar.SetBounds(ClientSize.Width - sbW, 0, sbW, Math.Max(0, ClientSize.Height - bottom))
                    Dim tabW = If(ShowTabs, CInt((ClientSize.Width - If(needV, sbW, 0)) * TabStripRatio), 0)
                    HBar.SetBounds(tabW, ClientSize.Height - sbH, Math.Max(0, ClientSize.Width - tabW - If(needV, sbW, 0)), sbH)
                    Dim pageRows = Math.Max(1, CInt(Math.Floor((availH - If(needH, sbH, 0)) / Math.Max(1.0F, s.Area.DefaultRowHeight))))
                    VBar.Minimum = 0 : VBar.LargeChange = pageRows : VBar.SmallChange = 1
                    VBar.Maximum = Math.Max(0, s.RowCount - 1)
                    VBar.Value = Math.Min(s.TopRow, VBar.Maximum)
                    HBar.Minimum = 0 : HBar.LargeChange = 1 : HBar.SmallChange = 1
                    HBar.Maximum = Math.Max(0, s.ColumnCount - 1)
                    HBar.Value = Math.Min(s.LeftCol, HBar.Maximum)
                End If
                If Editor IsNot Nothing Then PlaceEditor()
            Finally
                Syncing = False
            End Try
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutView()
        End Sub

        Private Sub VBar_Scroll(sender As Object, e As ScrollEventArgs) Handles VBar.Scroll
            If Sh Is Nothing Then Return
            SetTop(e.NewValue)
        End Sub

        Private Sub HBar_Scroll(sender As Object, e As ScrollEventArgs) Handles HBar.Scroll
            If Sh Is Nothing Then Return
            SetLeft(e.NewValue)
        End Sub

        Private Sub SetTop(v As Integer)
            Dim s = Sh
            v = Math.Max(0, Math.Min(v, s.RowCount - 1))
            If v = s.TopRow Then Return
            Dim old = s.TopRow
            s.TopRow = v
            LayoutView()
            RaiseEvent TopChange(Me, New TopChangeEventArgs(old, v))
        End Sub

        Private Sub SetLeft(v As Integer)
            Dim s = Sh
            v = Math.Max(0, Math.Min(v, s.ColumnCount - 1))
            If v = s.LeftCol Then Return
            Dim old = s.LeftCol
            s.LeftCol = v
            LayoutView()
            RaiseEvent LeftChange(Me, New LeftChangeEventArgs(old, v))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Sh IsNot Nothing Then SetTop(Sh.TopRow - Math.Sign(e.Delta) * 3)
        End Sub

        ''' <summary>Scrolls so the active cell is inside the cell area.</summary>
        Private Sub ShowActive()
            EnsureLayout()
            Dim s = Sh
            If s Is Nothing OrElse s.ActiveR < 0 Then Return
            Dim cr = CellsRect()
            If s.ActiveR < s.TopRow Then
                SetTop(s.ActiveR)
            Else
                While s.TopRow < s.ActiveR AndAlso RowOffset(s.Area, s.ActiveR, s.TopRow) + s.Area.RowsG(s.ActiveR).Height > cr.Height
                    s.TopRow += 1
                End While
            End If
            If s.ActiveC >= 0 Then
                If s.ActiveC < s.LeftCol Then
                    SetLeft(s.ActiveC)
                Else
                    Dim old = s.LeftCol
                    While s.LeftCol < s.ActiveC AndAlso ColOffset(s.Area, s.ActiveC, s.LeftCol) + s.Area.ColsG(s.ActiveC).Width > cr.Width
                        s.LeftCol += 1
                    End While
                    If old <> s.LeftCol Then RaiseEvent LeftChange(Me, New LeftChangeEventArgs(old, s.LeftCol))
                End If
            End If
            LayoutView()
        End Sub

        ' ---------- painting ----------

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If NeedLayout Then
                LayoutView()
                Return
            End If
            Dim g = e.Graphics
            g.Clear(BackColor)
            Dim s = Sh
            If s Is Nothing Then Return
            Dim cr = CellsRect()
            Dim chH = ColHeadHeight(), rhW = RowHeadWidth()
            ' cells
            g.SetClip(cr)
            PaintArea(g, s.Area, cr.X, cr.Y, s.TopRow, s.LeftCol, cr, False)
            g.ResetClip()
            ' column header
            If chH > 0 Then
                Dim hr = New Rectangle(cr.X, 0, cr.Width, chH)
                g.SetClip(hr)
                PaintArea(g, s.ColumnHeader.Area, cr.X, 0, 0, s.LeftCol, hr, True)
                g.ResetClip()
            End If
            ' row header
            If rhW > 0 Then
                Dim hr = New Rectangle(0, cr.Y, rhW, cr.Height)
                g.SetClip(hr)
                PaintArea(g, s.RowHeader.Area, 0, cr.Y, s.TopRow, 0, hr, True)
                g.ResetClip()
            End If
            ' corner
            If chH > 0 AndAlso rhW > 0 Then
                Dim k As New Rectangle(0, 0, rhW, chH)
                g.FillRectangle(SystemBrushes.Control, k)
                g.DrawRectangle(SystemPens.ControlDark, k.X, k.Y, k.Width - 1, k.Height - 1)
            End If
            ' active cell
            If s.ActiveR >= 0 AndAlso s.ActiveC >= 0 AndAlso s.ActiveR < s.RowCount AndAlso s.ActiveC < s.ColumnCount AndAlso Editor Is Nothing Then
                Dim ar = AreaCellRect(s.Area, s.ActiveR, s.ActiveC, cr.X, cr.Y, s.TopRow, s.LeftCol)
                If Not ar.IsEmpty Then
                    g.SetClip(cr)
                    If s.OperationMode = OperationMode.RowMode OrElse s.OperationMode = OperationMode.SingleSelect OrElse s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect Then
                        Dim rr = New Rectangle(cr.X, ar.Y, cr.Width, ar.Height)
                        Using p As New Pen(Color.FromArgb(90, 90, 90)) With {.DashStyle = Drawing2D.DashStyle.Dot}
                            g.DrawRectangle(p, rr.X, rr.Y, rr.Width - 1, rr.Height - 1)
                        End Using
                    End If
                    If s.OperationMode <> OperationMode.ReadOnly Then
                        Using p As New Pen(Color.FromArgb(33, 115, 70), 2)
                            g.DrawRectangle(p, ar.X + 1, ar.Y + 1, ar.Width - 2, ar.Height - 2)
                        End Using
                    End If
                    g.ResetClip()
                End If
            End If
            ' sheet tabs
            Dim tr = TabsRect()
            If Not tr.IsEmpty Then
                g.FillRectangle(SystemBrushes.Control, tr)
                Dim x = tr.X + 2
                Dim ws = TabWidths()
                For i = 0 To Sheets.Count - 1
                    Dim t As New Rectangle(x, tr.Y, ws(i), tr.Height - 2)
                    If x > tr.Right Then Exit For
                    g.FillRectangle(If(i = ActiveIdx, Brushes.White, SystemBrushes.ControlLight), t)
                    g.DrawRectangle(SystemPens.ControlDark, t)
                    Using f As New Font(Font, If(i = ActiveIdx, FontStyle.Bold, FontStyle.Regular))
                        TextRenderer.DrawText(g, Sheets(i).SheetName, f, t, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                    End Using
                    x += ws(i)
                Next
            End If
            If BorderStyle <> BorderStyle.None Then g.DrawRectangle(SystemPens.ControlDark, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
        End Sub

        ''' <summary>Paints the visible cells of one area starting at (top, left), each span once.</summary>
        Private Sub PaintArea(g As Graphics, a As CellArea, x0 As Integer, y0 As Integer, top As Integer, left As Integer, clip As Rectangle, header As Boolean)
            Dim drawnSpans As New HashSet(Of Rectangle)
            Dim y As Single = y0
            For r = Math.Max(0, top) To Math.Min(a.RowCountI, a.RowsG.Count) - 1
                If y >= clip.Bottom Then Exit For
                Dim row = a.RowsG(r)
                If Not row.Visible Then Continue For
                Dim x As Single = x0
                For c = Math.Max(0, left) To Math.Min(a.ColCountI, a.ColsG.Count) - 1
                    If x >= clip.Right Then Exit For
                    Dim col = a.ColsG(c)
                    If Not col.Visible Then Continue For
                    Dim sp = a.SpanAt(r, c)
                    If sp.IsEmpty Then
                        PaintCell(g, a, r, c, New Rectangle(CInt(x), CInt(y), CInt(col.Width), CInt(row.Height)), header)
                    ElseIf drawnSpans.Add(sp) Then
                        Dim rect = AreaCellRect(a, sp.Y, sp.X, x0, y0, top, left)
                        If Not rect.IsEmpty Then PaintCell(g, a, sp.Y, sp.X, rect, header)
                    End If
                    x += col.Width
                Next
                y += row.Height
            Next
        End Sub

        Private Sub PaintCell(g As Graphics, a As CellArea, r As Integer, c As Integer, rect As Rectangle, header As Boolean)
            Dim s = a.Sheet
            Dim back = a.EffBack(r, c)
            If back.IsEmpty Then back = If(header, SystemColors.Control, Color.White)
            Dim selected = Not header AndAlso s IsNot Nothing AndAlso s.IsSelected(r, c)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rect)
            End Using
            If selected Then
                Using b As New SolidBrush(Color.FromArgb(60, 51, 153, 255))
                    g.FillRectangle(b, rect)
                End Using
            End If
            Dim gridPen = If(header, SystemPens.ControlDark, Pens.LightGray)
            g.DrawLine(gridPen, rect.Right - 1, rect.Y, rect.Right - 1, rect.Bottom - 1)
            g.DrawLine(gridPen, rect.X, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            If rect.Height < 4 Then Return
            Dim fore = a.EffFore(r, c)
            If fore.IsEmpty Then fore = ForeColor
            Dim font = If(a.EffFont(r, c), Me.Font)
            Dim ct = a.EffCellType(r, c)
            Dim inner = Rectangle.Inflate(rect, -2, -1)
            Dim text = a.GetText(r, c)
            If header AndAlso text = "" AndAlso s IsNot Nothing Then text = AutoHeaderText(a, r, c)
            Dim ha = a.EffHAlign(r, c), va = a.EffVAlign(r, c)

            If TypeOf ct Is CellType.CheckBoxCellType Then
                Dim cb = DirectCast(ct, CellType.CheckBoxCellType)
                Dim isOn = CellType.CheckBoxCellType.IsChecked(a.Peek(r, c)?.Value)
                Dim pic = cb.Picture(If(isOn, 1, 0))
                Dim sz = If(pic IsNot Nothing, pic.Height, 13)
                Dim bx = New Rectangle(inner.X + 1, inner.Y + (inner.Height - sz) \ 2, If(pic IsNot Nothing, pic.Width, 13), sz)
                If cb.Caption = "" AndAlso ha = CellHorizontalAlignment.Center OrElse (cb.Caption = "" AndAlso ha = CellHorizontalAlignment.General) Then bx.X = inner.X + (inner.Width - bx.Width) \ 2
                If pic IsNot Nothing Then
                    g.DrawImage(pic, bx)
                Else
                    ControlPaint.DrawCheckBox(g, bx, If(isOn, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                End If
                If cb.Caption <> "" Then
                    Dim tr = New Rectangle(bx.Right + 3, inner.Y, Math.Max(0, rect.Right - bx.Right - 4), inner.Height)
                    TextRenderer.DrawText(g, cb.Caption, font, tr, fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
                End If
                Return
            End If
            If TypeOf ct Is CellType.ButtonCellType Then
                Dim bt = DirectCast(ct, CellType.ButtonCellType)
                Dim br = Rectangle.Inflate(rect, -1, -1)
                ControlPaint.DrawButton(g, br, ButtonState.Normal)
                TextRenderer.DrawText(g, If(bt.Text <> "", bt.Text, text), font, br, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                Return
            End If
            If TypeOf ct Is CellType.ComboBoxCellType AndAlso Not header AndAlso s IsNot Nothing AndAlso s.ActiveR = r AndAlso s.ActiveC = c AndAlso Not IsLocked(s, r, c) Then
                Dim db = New Rectangle(rect.Right - 16, rect.Y + 1, 15, rect.Height - 2)
                ControlPaint.DrawComboButton(g, db, ButtonState.Flat)
                inner.Width -= 16
            End If
            If text = "" Then Return
            Dim f = TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis
            If ha = CellHorizontalAlignment.General Then
                If header Then
                    ha = CellHorizontalAlignment.Center
                Else
                    Dim v = a.Peek(r, c)?.Value
                    ha = If(TypeOf ct Is CellType.NumberCellType OrElse (v IsNot Nothing AndAlso Not TypeOf v Is String AndAlso IsNumeric(v)), CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
                End If
            End If
            Select Case ha
                Case CellHorizontalAlignment.Center : f = f Or TextFormatFlags.HorizontalCenter
                Case CellHorizontalAlignment.Right : f = f Or TextFormatFlags.Right
                Case Else : f = f Or TextFormatFlags.Left
            End Select
            Dim multi = text.Contains(vbLf) OrElse (TypeOf ct Is CellType.BaseCellType AndAlso (DirectCast(ct, CellType.BaseCellType).Multiline OrElse DirectCast(ct, CellType.BaseCellType).WordWrap)) OrElse (header AndAlso text.Length > 0 AndAlso TextRenderer.MeasureText(text, font).Width > inner.Width AndAlso inner.Height > font.Height * 2)
            If multi Then
                f = f Or TextFormatFlags.WordBreak
                If va = CellVerticalAlignment.Center OrElse (va = CellVerticalAlignment.General AndAlso header) Then f = f Or TextFormatFlags.VerticalCenter
                If va = CellVerticalAlignment.Bottom Then f = f Or TextFormatFlags.Bottom
            Else
                f = f Or TextFormatFlags.SingleLine
                f = f Or If(va = CellVerticalAlignment.Top, TextFormatFlags.Top, If(va = CellVerticalAlignment.Bottom, TextFormatFlags.Bottom, TextFormatFlags.VerticalCenter))
            End If
            TextRenderer.DrawText(g, text, font, inner, fore, f)
        End Sub

        ''' <summary>Letters over columns and numbers beside rows when a header cell has no text of its own.</summary>
        Private Function AutoHeaderText(a As CellArea, r As Integer, c As Integer) As String
            Dim s = a.Sheet
            If a Is s.ColumnHeader.Area Then
                ' Any AutoText other than Blank gives letters over the columns in this stub, so a
                ' column header set to Numbers still shows letters, unlike Spread, which numbers
                ' the columns for that setting.
                If r <> a.RowCountI - 1 OrElse s.ColumnHeader.AutoText = HeaderAutoText.Blank Then Return ""
                Dim t = "", n = c + 1
                While n > 0
                    t = ChrW(65 + (n - 1) Mod 26) & t
                    n = (n - 1) \ 26
                End While
                Return t
            ElseIf a Is s.RowHeader.Area Then
                ' Any AutoText other than Blank gives numbers beside the rows in this stub, so a
                ' row header set to Letters still shows numbers, unlike Spread, which letters the
                ' rows for that setting.
                If c <> a.ColCountI - 1 OrElse s.RowHeader.AutoText = HeaderAutoText.Blank Then Return ""
                Return CStr(r + 1)
            End If
            Return ""
        End Function

        ' ---------- mouse ----------

        Private Shared Function IsLocked(s As SheetView, r As Integer, c As Integer) As Boolean
            If s.OperationMode = OperationMode.ReadOnly Then Return True
            Return s.Protect AndAlso s.Area.EffLocked(r, c)
        End Function

        Private Function ColumnEdgeAt(p As Point) As Integer
            Dim s = Sh
            If s Is Nothing OrElse p.Y >= ColHeadHeight() Then Return -1
            Dim cr = CellsRect()
            Dim x As Single = cr.X
            For c = s.LeftCol To s.ColumnCount - 1
                If Not s.Area.ColsG(c).Visible Then Continue For
                x += s.Area.ColsG(c).Width
                If Math.Abs(p.X - x) <= 2 Then Return c
                If x > cr.Right Then Exit For
            Next
            Return -1
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Tip.Hide(Me) : HoverTimer.Stop()
            If Not Focused AndAlso Editor Is Nothing Then Focus()
            Dim s = Sh
            If s Is Nothing Then Return
            If e.Button = MouseButtons.Left Then
                Dim edge = ColumnEdgeAt(e.Location)
                If edge >= 0 AndAlso s.Area.ColsG(edge).Resizable Then
                    StopCellEditing()
                    ResizeCol = edge : ResizeStartX = e.X : ResizeStartW = s.Area.ColsG(edge).Width
                    Return
                End If
            End If
            Dim r, c As Integer
            Dim h = HitTest(e.Location, r, c)
            Select Case h
                Case Hit.Tabs
                    If c >= 0 AndAlso e.Button = MouseButtons.Left Then
                        StopCellEditing()
                        Dim te As New SheetTabClickEventArgs(c)
                        RaiseEvent SheetTabClick(Me, te)
                        If Not te.Cancel Then ActiveSheetIndex = c
                    End If
                Case Hit.ColHead, Hit.RowHead, Hit.Cell
                    StopCellEditing()
                    If Sh IsNot s Then Return
                    Dim ce As New CellClickEventArgs(Me, r, c, e.X, e.Y, e.Button, h = Hit.ColHead, h = Hit.RowHead)
                    RaiseEvent CellClick(Me, ce)
                    If ce.Cancel OrElse e.Button <> MouseButtons.Left Then Return
                    If h = Hit.Cell Then
                        SelectByClick(s, r, c)
                        ClickCell(s, r, c)
                    ElseIf h = Hit.RowHead Then
                        SelectByClick(s, r, Math.Max(0, s.ActiveC))
                    End If
            End Select
        End Sub

        ''' <summary>Moves the active cell to a clicked cell; Ctrl adds and Shift extends row selections.</summary>
        Private Sub SelectByClick(s As SheetView, r As Integer, c As Integer)
            Dim rowSel = s.OperationMode <> OperationMode.Normal AndAlso s.OperationMode <> OperationMode.ReadOnly
            If rowSel AndAlso (s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect) AndAlso
                    (ModifierKeys = Keys.Control OrElse s.OperationMode = OperationMode.MultiSelect) Then
                s.SetActiveCell(r, c, False)
                s.Sel.Add(New Model.CellRange(r, -1, 1, -1))
            ElseIf rowSel AndAlso s.OperationMode = OperationMode.ExtendedSelect AndAlso ModifierKeys = Keys.Shift AndAlso AnchorRow >= 0 Then
                s.SetActiveCell(r, c, False)
                s.Sel.Clear()
                s.Sel.Add(New Model.CellRange(Math.Min(AnchorRow, r), -1, Math.Abs(AnchorRow - r) + 1, -1))
                Invalidate()
                Return
            Else
                s.SetActiveCell(r, c)
            End If
            AnchorRow = r
            ShowActive()
        End Sub

        ''' <summary>Check boxes toggle and buttons fire on a click; drop-down cells open.</summary>
        Private Sub ClickCell(s As SheetView, r As Integer, c As Integer)
            Dim ct = s.Area.EffCellType(r, c)
            If IsLocked(s, r, c) Then Return
            If TypeOf ct Is CellType.CheckBoxCellType Then
                Dim d = s.Area.Touch(r, c)
                ' The value only flips between checked and unchecked here, so a check box cell set
                ' up as three-state in Spread never reaches its indeterminate state in this stub.
                d.Value = Not CellType.CheckBoxCellType.IsChecked(d.Value)
                Invalidate()
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(Me, Nothing, r, c))
                RaiseEvent Change(Me, New ChangeEventArgs(s, r, c))
            ElseIf TypeOf ct Is CellType.ButtonCellType Then
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(Me, Nothing, r, c))
            ElseIf TypeOf ct Is CellType.ComboBoxCellType Then
                StartCellEditing(True)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim s = Sh
            If s Is Nothing Then Return
            If ResizeCol >= 0 Then
                s.Area.ColsG(ResizeCol).Width = Math.Max(4, ResizeStartW + e.X - ResizeStartX)
                LayoutView()
                Return
            End If
            Cursor = If(ColumnEdgeAt(e.Location) >= 0, Cursors.VSplit, Cursors.Default)
            If e.Location <> HoverPt Then
                HoverPt = e.Location
                HoverTimer.Stop()
                If TextTipPolicy <> TextTipPolicy.Off Then HoverTimer.Start()
                Dim r, c As Integer
                HitTest(e.Location, r, c)
                If New Point(c, r) <> TipCell Then Tip.Hide(Me) : TipCell = New Point(-1, -1)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If ResizeCol >= 0 Then
                Dim c = ResizeCol
                ResizeCol = -1
                RaiseEvent ColumnWidthChanged(Me, New ColumnWidthChangedEventArgs(c))
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            HoverTimer.Stop()
            Tip.Hide(Me)
            TipCell = New Point(-1, -1)
        End Sub

        Private Sub HoverTimer_Tick(sender As Object, e As EventArgs) Handles HoverTimer.Tick
            HoverTimer.Stop()
            Dim r, c As Integer
            Dim h = HitTest(HoverPt, r, c)
            If h <> Hit.Cell AndAlso h <> Hit.ColHead AndAlso h <> Hit.RowHead Then Return
            Dim te As New TextTipFetchEventArgs(Me, r, c, h = Hit.ColHead, h = Hit.RowHead)
            RaiseEvent TextTipFetch(Me, te)
            If te.ShowTip AndAlso te.TipText <> "" Then
                TipCell = New Point(c, r)
                Tip.Show(te.TipText, Me, HoverPt.X + 12, HoverPt.Y + 18, 5000)
            End If
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim s = Sh
            If s Is Nothing Then Return
            Dim r, c As Integer
            Dim h = HitTest(e.Location, r, c)
            If h <> Hit.Cell AndAlso h <> Hit.ColHead AndAlso h <> Hit.RowHead Then Return
            Dim ce As New CellClickEventArgs(Me, r, c, e.X, e.Y, e.Button, h = Hit.ColHead, h = Hit.RowHead)
            RaiseEvent CellDoubleClick(Me, ce)
            If Not ce.Cancel AndAlso h = Hit.Cell AndAlso e.Button = MouseButtons.Left AndAlso Sh Is s AndAlso s.ActiveR = r AndAlso s.ActiveC = c Then
                Dim ct = TryCast(s.Area.EffCellType(r, c), CellType.BaseCellType)
                If ct Is Nothing OrElse ct.EditsText Then StartCellEditing(False)
            End If
        End Sub

        ' ---------- keyboard ----------

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter, Keys.Escape, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>Keys on the grid itself (not editing): KeyDown first, then the grid's own action and DialogKey.</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Tip.Hide(Me)
            Dim before = ActiveType()
            MyBase.OnKeyDown(e)
            OpenNewCombo(before)
            Dim s = Sh
            If e.Handled OrElse s Is Nothing Then Return
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Delete, Keys.Tab, Keys.Escape
                    Dim de As New DialogKeyEventArgs(e.KeyData)
                    before = ActiveType()
                    RaiseEvent DialogKey(Me, de)
                    OpenNewCombo(before)
                    If de.Handled OrElse Sh IsNot s Then Return
                    If e.Alt AndAlso e.KeyCode = Keys.Down Then
                        If TypeOf s.Area.EffCellType(s.ActiveR, s.ActiveC) Is CellType.ComboBoxCellType Then StartCellEditing(True)
                        Return
                    End If
                    Select Case e.KeyCode
                        Case Keys.Up : MoveActive(-1, 0)
                        Case Keys.Down : MoveActive(1, 0)
                        Case Keys.Left : MoveActive(0, -1)
                        Case Keys.Right : MoveActive(0, 1)
                        Case Keys.PageUp : MoveActive(-Math.Max(1, VBar.LargeChange), 0)
                        Case Keys.PageDown : MoveActive(Math.Max(1, VBar.LargeChange), 0)
                        Case Keys.Home : MoveActive(0, -s.ColumnCount)
                        Case Keys.End : MoveActive(0, s.ColumnCount)
                        Case Keys.Tab : MoveActive(0, If(e.Shift, -1, 1))
                    End Select
                    e.Handled = True
                Case Keys.F2
                    StartCellEditing(False)
                    e.Handled = True
            End Select
        End Sub

        Private Function ActiveType() As Object
            Dim s = Sh
            If s Is Nothing OrElse s.ActiveR < 0 OrElse s.ActiveC < 0 Then Return Nothing
            Return s.Area.EffCellType(s.ActiveR, s.ActiveC)
        End Function

        ''' <summary>A key handler that puts a new drop-down cell type on the active cell opens its list right away, as
        ''' the Alt+Down such handlers send would (SendKeys cannot deliver it here).</summary>
        Private Sub OpenNewCombo(before As Object)
            Dim now = ActiveType()
            If now Is before OrElse Not TypeOf now Is CellType.ComboBoxCellType Then Return
            BeginInvoke(New Action(Sub()
                                       If Editor Is Nothing AndAlso ActiveType() Is now Then StartCellEditing(True)
                                   End Sub))
        End Sub

        ''' <summary>True when some handler took the Enter key (a DialogKey handler owns Enter once attached).</summary>
        Private Function HasDialogKeyHandler() As Boolean
            Return DialogKeyEvent IsNot Nothing
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            Dim s = Sh
            If s Is Nothing OrElse s.ActiveR < 0 OrElse s.ActiveC < 0 Then Return
            Dim ct = TryCast(s.Area.EffCellType(s.ActiveR, s.ActiveC), CellType.BaseCellType)
            If ct IsNot Nothing AndAlso Not ct.EditsText Then
                If TypeOf ct Is CellType.CheckBoxCellType AndAlso e.KeyChar = " "c Then ClickCell(s, s.ActiveR, s.ActiveC)
                Return
            End If
            If TypeOf ct Is CellType.ComboBoxCellType Then Return
            If StartCellEditing(False) Then
                EditBox.Text = e.KeyChar.ToString()
                EditBox.SelectionStart = EditBox.Text.Length
                e.Handled = True
            End If
        End Sub

        ''' <summary>Keys that reach the grid from its editors: Enter and Tab end the edit, Escape cancels, then DialogKey.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim code = keyData And Keys.KeyCode
            Tip.Hide(Me)
            If Editor Is EditCombo AndAlso code = Keys.Enter Then
                If EditCombo.DroppedDown Then EditCombo.DroppedDown = False
                ComboClosed()
                Return True
            End If
            If Editor IsNot Nothing AndAlso (code = Keys.Enter OrElse code = Keys.Tab OrElse code = Keys.Escape) Then
                Dim s = Sh
                If code = Keys.Escape Then
                    CancelEdit()
                Else
                    StopCellEditing()
                End If
                Focus()
                Dim de As New DialogKeyEventArgs(keyData)
                Dim before = ActiveType()
                RaiseEvent DialogKey(Me, de)
                OpenNewCombo(before)
                If Not de.Handled AndAlso Sh Is s AndAlso Not HasDialogKeyHandler() Then
                    If code = Keys.Enter Then MoveActive(1, 0)
                    If code = Keys.Tab Then MoveActive(0, If((keyData And Keys.Shift) = Keys.Shift, -1, 1))
                End If
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>Moves the active cell, skipping hidden rows and columns.</summary>
        Private Sub MoveActive(dr As Integer, dc As Integer)
            Dim s = Sh
            If s Is Nothing OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return
            Dim r = Math.Max(0, s.ActiveR), c = Math.Max(0, s.ActiveC)
            r = StepTo(s.Area.RowList.Select(Function(x) x.Visible).ToList(), r, dr)
            c = StepTo(s.Area.ColList.Select(Function(x) x.Visible).ToList(), c, dc)
            s.SetActiveCell(r, c)
            AnchorRow = r
            ShowActive()
        End Sub

        Private Shared Function StepTo(vis As List(Of Boolean), i As Integer, d As Integer) As Integer
            Dim dirn = Math.Sign(d), n = Math.Abs(d), cur = i
            While n > 0
                Dim j = cur + dirn
                While j >= 0 AndAlso j < vis.Count AndAlso Not vis(j)
                    j += dirn
                End While
                If j < 0 OrElse j >= vis.Count Then Exit While
                cur = j : n -= 1
            End While
            Return cur
        End Function

        ' ---------- editing ----------

        ''' <summary>True while a cell editor is open.</summary>
        Public ReadOnly Property EditMode As Boolean
            Get
                Return Editor IsNot Nothing
            End Get
        End Property

        ''' <summary>The open editor control (text box or drop-down), or Nothing.</summary>
        Public ReadOnly Property EditingControl As Control
            Get
                Return Editor
            End Get
        End Property

        ''' <summary>Opens the editor of the active cell when it is editable; a drop-down cell opens its list when asked.</summary>
        Public Function StartCellEditing(Optional dropDown As Boolean = False) As Boolean
            Dim s = Sh
            If s Is Nothing OrElse s.ActiveR < 0 OrElse s.ActiveC < 0 OrElse s.ActiveR >= s.RowCount OrElse s.ActiveC >= s.ColumnCount Then Return False
            If Editor IsNot Nothing Then Return True
            Dim r = s.ActiveR, c = s.ActiveC
            If IsLocked(s, r, c) Then Return False
            If s.OperationMode <> OperationMode.Normal AndAlso s.OperationMode <> OperationMode.RowMode Then Return False
            Dim ct = s.Area.EffCellType(r, c)
            Dim bct = TryCast(ct, CellType.BaseCellType)
            If bct IsNot Nothing AndAlso bct.ReadOnly Then Return False
            EditRow = r : EditCol = c : EditSheet = s
            Dim font = If(s.Area.EffFont(r, c), Me.Font)
            If TypeOf ct Is CellType.ComboBoxCellType Then
                Dim cc = DirectCast(ct, CellType.ComboBoxCellType)
                EditCombo.DropDownStyle = If(cc.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                EditCombo.Items.Clear()
                EditCombo.Items.AddRange(cc.Items.Cast(Of Object)().ToArray())
                EditCombo.Font = font
                EditCombo.MaxDropDownItems = Math.Max(1, cc.MaxDrop)
                EditCombo.DropDownWidth = Math.Max(If(cc.ListWidth > 0, cc.ListWidth, 0), cc.Items.Select(Function(t) TextRenderer.MeasureText(t, font).Width + 24).DefaultIfEmpty(40).Max())
                Dim cur = s.Area.GetText(r, c)
                EditCombo.SelectedIndex = Array.IndexOf(cc.Items, cur)
                If cc.Editable Then EditCombo.Text = cur
                Editor = EditCombo
            ElseIf bct Is Nothing OrElse bct.EditsText Then
                EditBox.Font = font
                EditBox.Multiline = bct IsNot Nothing AndAlso bct.Multiline
                EditBox.MaxLength = If(bct IsNot Nothing AndAlso bct.MaxLength > 0, bct.MaxLength, 32767)
                EditBox.CharacterCasing = If(bct IsNot Nothing, bct.CharacterCasing, CharacterCasing.Normal)
                Dim ha = s.Area.EffHAlign(r, c)
                EditBox.TextAlign = If(ha = CellHorizontalAlignment.Right OrElse (ha = CellHorizontalAlignment.General AndAlso TypeOf ct Is CellType.NumberCellType), HorizontalAlignment.Right, If(ha = CellHorizontalAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
                Dim cur = s.Area.Peek(r, c)?.Value
                EditBox.Text = If(TypeOf ct Is CellType.NumberCellType AndAlso cur IsNot Nothing AndAlso Not TypeOf cur Is String, Convert.ToString(cur), s.Area.GetText(r, c))
                Dim back = s.Area.EffBack(r, c)
                EditBox.BackColor = If(back.IsEmpty, Color.White, back)
                Dim imeCol = s.Area.ColsG(c).ImeMode
                If imeCol <> ImeMode.NoControl AndAlso imeCol <> ImeMode.Inherit Then EditBox.ImeMode = imeCol
                Editor = EditBox
            Else
                EditRow = -1 : EditCol = -1 : EditSheet = Nothing
                Return False
            End If
            ShowActive()
            PlaceEditor()
            Editor.Visible = True
            Editor.BringToFront()
            Editor.Focus()
            If Editor Is EditBox Then EditBox.SelectionStart = EditBox.Text.Length
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
            If dropDown AndAlso Editor Is EditCombo Then EditCombo.DroppedDown = True
            Invalidate()
            Return True
        End Function

        Private Sub PlaceEditor()
            Dim s = Sh
            If Editor Is Nothing OrElse s IsNot EditSheet Then Return
            Dim cr = CellsRect()
            Dim rect = AreaCellRect(s.Area, EditRow, EditCol, cr.X, cr.Y, s.TopRow, s.LeftCol)
            rect.Intersect(cr)
            If rect.IsEmpty Then rect = New Rectangle(-1000, -1000, 10, 10)
            If Editor Is EditBox Then
                Dim h = If(EditBox.Multiline, rect.Height - 2, Math.Min(rect.Height - 2, EditBox.PreferredHeight))
                EditBox.SetBounds(rect.X + 2, rect.Y + Math.Max(1, (rect.Height - h) \ 2), Math.Max(4, rect.Width - 4), Math.Max(4, h))
            Else
                EditCombo.SetBounds(rect.X, rect.Y, rect.Width, rect.Height)
            End If
        End Sub

        ''' <summary>Ends editing and stores the editor's text in the cell.</summary>
        Public Sub StopCellEditing()
            If Editor Is Nothing Then Return
            Dim s = EditSheet, r = EditRow, c = EditCol
            Dim ed = Editor
            CloseEditor()
            If s IsNot Nothing AndAlso r < s.RowCount AndAlso c < s.ColumnCount Then
                If ed Is EditCombo Then
                    CommitCombo(s, r, c)
                Else
                    s.Area.SetText(r, c, EditBox.Text)
                    s.Area.Peek(r, c).Formula = Nothing
                End If
                RaiseEvent Change(Me, New ChangeEventArgs(s, r, c))
            End If
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Private Sub CommitCombo(s As SheetView, r As Integer, c As Integer)
            Dim cc = TryCast(s.Area.EffCellType(r, c), CellType.ComboBoxCellType)
            Dim d = s.Area.Touch(r, c)
            d.Formula = Nothing
            If cc IsNot Nothing AndAlso cc.EditorValue = CellType.EditorValue.Index Then
                d.Value = If(EditCombo.SelectedIndex >= 0, CObj(EditCombo.SelectedIndex), Nothing)
            ElseIf cc IsNot Nothing AndAlso cc.EditorValue = CellType.EditorValue.ItemData AndAlso cc.ItemData IsNot Nothing AndAlso EditCombo.SelectedIndex >= 0 AndAlso EditCombo.SelectedIndex < cc.ItemData.Length Then
                d.Value = cc.ItemData(EditCombo.SelectedIndex)
            Else
                d.Value = If(EditCombo.Text = "", Nothing, EditCombo.Text)
            End If
        End Sub

        Private Sub CancelEdit()
            If Editor Is Nothing Then Return
            CloseEditor()
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        Private Sub CloseEditor()
            Dim ed = Editor
            Editor = Nothing
            EditRow = -1 : EditCol = -1 : EditSheet = Nothing
            If ed IsNot Nothing Then
                Dim hadFocus = ed.ContainsFocus
                ed.Visible = False
                If hadFocus Then Focus()
            End If
        End Sub

        Private Sub EditBox_TextChanged(sender As Object, e As EventArgs) Handles EditBox.TextChanged
            If Editor Is EditBox Then RaiseEvent EditChange(Me, New EditorNotifyEventArgs(Me, EditBox, EditRow, EditCol))
        End Sub

        Private Sub EditBox_KeyDown(sender As Object, e As KeyEventArgs) Handles EditBox.KeyDown
            If Editor IsNot EditBox Then Return
            If e.KeyCode = Keys.F2 Then
                Dim ct = TryCast(EditSheet.Area.EffCellType(EditRow, EditCol), GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType)
                If ct IsNot Nothing AndAlso ct.ShortcutKeys.Any(Function(k) k.Key = Keys.F2 AndAlso k.Value = "ShortcutClear") Then EditBox.Clear() : e.Handled = True
            ElseIf (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso Not EditBox.Multiline Then
                StopCellEditing()
                MoveActive(If(e.KeyCode = Keys.Up, -1, 1), 0)
                e.Handled = True
            End If
        End Sub

        Private Sub EditCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EditCombo.SelectedIndexChanged
            If Editor Is EditCombo Then RaiseEvent ComboSelChange(Me, New EditorNotifyEventArgs(Me, EditCombo, EditRow, EditCol))
        End Sub

        ''' <summary>The list closed: the pick goes into the cell, ComboCloseUp is raised, editing ends.</summary>
        Private Sub EditCombo_DropDownClosed(sender As Object, e As EventArgs) Handles EditCombo.DropDownClosed
            ComboClosed()
        End Sub

        Private Sub ComboClosed()
            If Editor IsNot EditCombo OrElse ComboClosing Then Return
            ComboClosing = True
            Dim s = EditSheet, r = EditRow, c = EditCol
            If EditCombo.SelectedIndex >= 0 OrElse EditCombo.DropDownStyle <> ComboBoxStyle.DropDownList Then
                CommitCombo(s, r, c)
                RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(Me, EditCombo, r, c))
            End If
            BeginInvoke(New Action(Sub()
                                       ComboClosing = False
                                       CancelEdit()
                                   End Sub))
        End Sub

        Private Sub Editor_Leave(sender As Object, e As EventArgs) Handles EditBox.Leave
            If Editor Is EditBox AndAlso Not ContainsFocus Then StopCellEditing()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If Editor Is EditBox Then StopCellEditing()
        End Sub
    End Class
End Namespace
