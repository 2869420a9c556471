' Stand-in for the maker's shared library pelnodexModComSpread (grid helpers: cursor, header filter
' boxes, sorting, seeking, printing a sheet, saving it as .xlsx), written from the calls in src/, not
' from the maker's code.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.CompilerServices
Imports ClosedXML.Excel
Imports FarPoint.Win.Spread

Namespace pelnodexModComSpread

    Public Module modComSpread
        Private ReadOnly FitWidth As New ConditionalWeakTable(Of FpSpread, Object)
        Private ReadOnly SortState As New ConditionalWeakTable(Of SheetView, Tuple(Of Integer, Boolean))

        ''' <summary>Gives every grid on the form the arrow cursor.</summary>
        Public Sub SpreadSetCursor(Owner As Control)
            For Each c As Control In Owner.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Arrow
                If c.HasChildren Then SpreadSetCursor(c)
            Next
        End Sub

        ''' <summary>
        ''' Places Ctrl over the header of Column when sheet SheetIndex is the active one: over header
        ''' row HeaderRow, or the whole header height when it is -1.
        ''' </summary>
        Public Sub SprHeader_Ctrl(Spread As FpSpread, Column As Integer, Ctrl As Control, SheetIndex As Integer, HeaderRow As Integer)
            If Spread.ActiveSheetIndex <> SheetIndex OrElse Ctrl.Parent Is Nothing Then Exit Sub
            Dim Sheet As SheetView = Spread.ActiveSheet
            If Column < 0 OrElse Column >= Sheet.ColumnCount Then Exit Sub
            Dim X As Single = 0
            If Sheet.RowHeader.Visible Then
                For c As Integer = 0 To Sheet.RowHeader.ColumnCount - 1
                    If Sheet.RowHeader.Columns(c).Visible Then X += Sheet.RowHeader.Columns(c).Width
                Next
            End If
            Dim Left As Integer = Math.Min(LeftColumnOf(Spread), Column)
            For c As Integer = Left To Column - 1
                If Sheet.Columns(c).Visible Then X += Sheet.Columns(c).Width
            Next
            Dim Y As Single = 0, H As Single = 0
            For r As Integer = 0 To Sheet.ColumnHeader.RowCount - 1
                Dim rh As Single = If(Sheet.ColumnHeader.Rows(r).Visible, Sheet.ColumnHeader.Rows(r).Height, 0)
                If HeaderRow < 0 OrElse r = HeaderRow Then
                    H += rh
                ElseIf r < HeaderRow Then
                    Y += rh
                End If
            Next
            ' In the grid's own parent its location places the point with no window handle made: under
            ' Mono a grid whose handle is made while its tab page is hidden stays out of the page.
            Dim P As Point = If(Ctrl.Parent Is Spread.Parent, Spread.Location + New Size(CInt(X), CInt(Y)),
                                Ctrl.Parent.PointToClient(Spread.PointToScreen(New Point(CInt(X), CInt(Y)))))
            Ctrl.SetBounds(P.X + 1, P.Y + Math.Max(0, CInt(H) - Ctrl.Height), CInt(Sheet.Columns(Column).Width) - 1, Ctrl.Height)
            Ctrl.BringToFront()
        End Sub

        Private ReadOnly LeftCols As New ConditionalWeakTable(Of SheetView, StrongBox(Of Integer))
        Private ReadOnly Hooked As New ConditionalWeakTable(Of FpSpread, Object)

        ''' <summary>The first column scrolled into view on the active sheet, followed through LeftChange.</summary>
        Private Function LeftColumnOf(Spread As FpSpread) As Integer
            Dim o As Object = Nothing
            If Not Hooked.TryGetValue(Spread, o) Then
                Hooked.Add(Spread, True)
                AddHandler Spread.LeftChange, Sub(s, e) LeftCols.GetOrCreateValue(DirectCast(s, FpSpread).ActiveSheet).Value = e.NewLeft
            End If
            Dim b As StrongBox(Of Integer) = Nothing
            If Spread.ActiveSheet IsNot Nothing AndAlso LeftCols.TryGetValue(Spread.ActiveSheet, b) Then Return b.Value
            Return 0
        End Function

        Private Function CompareValues(a As Object, b As Object) As Integer
            Dim sa As String = If(a Is Nothing, "", a.ToString().Trim()), sb As String = If(b Is Nothing, "", b.ToString().Trim())
            If sa = "" OrElse sb = "" Then Return -(sa = "").CompareTo(sb = "")
            Dim da, db As Double
            If Double.TryParse(sa.Replace(",", ""), da) AndAlso Double.TryParse(sb.Replace(",", ""), db) Then Return da.CompareTo(db)
            Return String.Compare(sa, sb, StringComparison.CurrentCulture)
        End Function

        ''' <summary>
        ''' Sorts the rows of the active sheet that hold data by the clicked column (e.Column), ascending
        ''' first and descending on the next click of the same column; empty cells stay last.
        ''' </summary>
        Public Sub SpreadSort(Spread As FpSpread, e As CellClickEventArgs)
            Dim Sheet As SheetView = Spread.ActiveSheet
            Dim Col As Integer = e.Column
            If Sheet Is Nothing OrElse Col < 0 OrElse Col >= Sheet.ColumnCount Then Exit Sub
            Dim Last As Integer = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If Last < 1 Then Exit Sub
            Dim Prev As Tuple(Of Integer, Boolean) = Nothing
            Dim Ascending As Boolean = Not (SortState.TryGetValue(Sheet, Prev) AndAlso Prev.Item1 = Col AndAlso Prev.Item2)
            SortState.Remove(Sheet)
            SortState.Add(Sheet, Tuple.Create(Col, Ascending))

            Dim Rows As New List(Of RowCopy)
            For r As Integer = 0 To Last
                Rows.Add(New RowCopy(Sheet, r))
            Next
            Dim Order As List(Of RowCopy) = Rows.OrderBy(Function(x) x, Comparer(Of RowCopy).Create(
                Function(p, q)
                    Dim pe As Boolean = (p.Key(Col) & "").Trim() = "", qe As Boolean = (q.Key(Col) & "").Trim() = ""
                    If pe OrElse qe Then Return pe.CompareTo(qe)
                    Return If(Ascending, 1, -1) * CompareValues(p.Key(Col), q.Key(Col))
                End Function)).ThenBy(Function(x) x.Index).ToList()
            For r As Integer = 0 To Last
                Order(r).WriteTo(Sheet, r)
            Next
        End Sub

        ''' <summary>Everything a row shows, so that sorting can move it.</summary>
        Private Class RowCopy
            Public ReadOnly Index As Integer
            Public ReadOnly Key() As Object
            Private ReadOnly Cells As Object()()
            Private ReadOnly Height As Single, Visible As Boolean, BackColor As Color, ForeColor As Color, Font As Font, Tag As Object, Label As String

            Public Sub New(Sheet As SheetView, R As Integer)
                Index = R
                Dim n As Integer = Sheet.ColumnCount
                ReDim Key(n - 1) : ReDim Cells(n - 1)
                For c As Integer = 0 To n - 1
                    Dim x As Cell = Sheet.Cells(R, c)
                    Key(c) = If(x.Value, x.Text)
                    Cells(c) = {x.Formula, x.Value, x.Tag, x.Note, x.CellType, x.Locked, x.ForeColor, x.BackColor, x.Font, x.HorizontalAlignment, x.VerticalAlignment}
                Next
                Dim rw As Row = Sheet.Rows(R)
                Height = rw.Height : Visible = rw.Visible : BackColor = rw.BackColor : ForeColor = rw.ForeColor : Font = rw.Font : Tag = rw.Tag
                Label = rw.Label
            End Sub

            Public Sub WriteTo(Sheet As SheetView, R As Integer)
                Dim rw As Row = Sheet.Rows(R)
                rw.Height = Height : rw.Visible = Visible : rw.BackColor = BackColor : rw.ForeColor = ForeColor : rw.Font = Font : rw.Tag = Tag
                If Label <> CStr(Index + 1) OrElse rw.Label <> CStr(R + 1) Then rw.Label = If(Label <> CStr(Index + 1), Label, "")
                For c As Integer = 0 To Cells.Length - 1
                    Dim v() As Object = Cells(c), x As Cell = Sheet.Cells(R, c)
                    x.CellType = v(4)
                    If v(0) IsNot Nothing AndAlso CStr(v(0)) <> "" Then x.Formula = v(0) Else x.Value = v(1)
                    x.Tag = v(2) : x.Note = v(3) : x.Locked = v(5) : x.ForeColor = v(6) : x.BackColor = v(7) : x.Font = v(8)
                    x.HorizontalAlignment = v(9) : x.VerticalAlignment = v(10)
                Next
            End Sub
        End Class

        ''' <summary>
        ''' Finds the next row (after the active one, wrapping round) whose cell in Column starts with
        ''' Text, or contains it when PartialMatch; with Activate it becomes the active, selected row
        ''' shown at the top. Returns the row, or -1.
        ''' </summary>
        Public Function SpreadSeek(Spread As FpSpread, Column As Integer, Text As String, Optional PartialMatch As Boolean = True, Optional Activate As Boolean = True) As Integer
            Dim Sheet As SheetView = Spread.ActiveSheet
            Dim t As String = Trim(Text & "")
            If t = "" OrElse Sheet.RowCount = 0 Then Return -1
            Dim n As Integer = Sheet.RowCount
            For k As Integer = 1 To n
                Dim r As Integer = (Sheet.ActiveRowIndex + k + n) Mod n
                If Not Sheet.Rows(r).Visible Then Continue For
                Dim s As String = Trim(Sheet.Cells(r, Column).Text & "")
                If s.StartsWith(t, StringComparison.CurrentCultureIgnoreCase) OrElse
                   (PartialMatch AndAlso s.IndexOf(t, StringComparison.CurrentCultureIgnoreCase) >= 0) Then
                    If Activate Then
                        Sheet.SetActiveCell(r, Column)
                        Sheet.ClearSelection()
                        Sheet.AddSelection(r, 0, 1, Sheet.ColumnCount)
                        Sheet.SetViewportTopRow(r)
                    End If
                    Return r
                End If
            Next
            Return -1
        End Function

        ''' <summary>True prints the grid scaled to the page width; False spreads wide sheets over more pages.</summary>
        Public Property PrtWidth(Spread As FpSpread) As Boolean
            Get
                Dim o As Object = Nothing
                Return FitWidth.TryGetValue(Spread, o)
            End Get
            Set(Value As Boolean)
                FitWidth.Remove(Spread)
                If Value Then FitWidth.Add(Spread, True)
            End Set
        End Property

        ''' <summary>
        ''' Prints the active sheet: Title centred, SubTitle on the left and PrintDate on the right under
        ''' it, Footer at the foot. Layout is "top,bottom,left,right,zoom,P|L" (margins in 1/100 inch).
        ''' ShowPrtDialog asks for the printer first, Preview shows the pages instead of printing;
        ''' RowHeader prints the row numbers. Title and SubTitle may hold the header codes of
        ''' clsSpreadPrint.
        ''' </summary>
        Public Sub PrtSet(Spread As FpSpread, Title As String, SubTitle As String, Footer As String, Layout As String, PrintDate As String,
                          Optional ShowPrtDialog As Boolean = False, Optional Preview As Boolean = False, Optional RowHeader As Boolean = False)
            Dim p As New clsSpreadPrint(Spread.ActiveSheet)
            Dim L() As String = (Layout & "").Split(","c)
            Dim Num = Function(i As Integer, d As Single) If(i < L.Length AndAlso IsNumeric(L(i)), CSng(L(i)), d)
            p.Margins = New Margins(CInt(Num(2, 50)), CInt(Num(3, 50)), CInt(Num(0, 50)), CInt(Num(1, 50)))
            p.Zoom = Num(4, 1)
            p.Landscape = L.Length > 5 AndAlso UCase(Trim(L(5))) = "L"
            p.FitWidth = PrtWidth(Spread)
            p.ShowRowHeader = RowHeader
            p.Header = "/c" & clsSpreadPrint.TitleFont & Title & "/n" &
                       If(Trim(PrintDate & "") <> "", "/r" & clsSpreadPrint.HeaderFont & "일자 : " & PrintDate, "") &
                       "/l" & clsSpreadPrint.HeaderFont & SubTitle
            p.Footer = "/l" & clsSpreadPrint.HeaderFont & Footer & "/c- /p / /pc -"
            p.Run(Title, ShowPrtDialog, Preview)
        End Sub

        ''' <summary>
        ''' Prints sheet SheetIndex with Title and Header (header codes of clsSpreadPrint) above it,
        ''' showing the column and row headers unless their PrintHeader value is Hide, or previews it.
        ''' </summary>
        Public Sub SpreadPrint(Spread As FpSpread, SheetIndex As Integer, Title As String, Header As String, Preview As Boolean,
                               ColumnHeader As PrintHeader, RowHeader As PrintHeader)
            Dim p As New clsSpreadPrint(Spread.Sheets(SheetIndex))
            p.FitWidth = PrtWidth(Spread)
            p.ShowColumnHeader = (ColumnHeader <> PrintHeader.Hide)
            p.ShowRowHeader = (RowHeader <> PrintHeader.Hide)
            p.Header = Title & "/n" & Header
            p.Footer = "/c" & clsSpreadPrint.HeaderFont & "- /p / /pc -"
            p.Run(Spread.Sheets(SheetIndex).SheetName, False, Preview)
        End Sub

        ''' <summary>
        ''' Asks for a file (FileName.xlsx offered) and writes the sheets of the grid that hold rows (the
        ''' active one when none does) to it, each with its column header when WithHeader.
        ''' </summary>
        Public Function SaveExcel(FileName As String, Spread As FpSpread, Optional WithHeader As Boolean = True) As Boolean
            Dim Path As String
            Using d As New SaveFileDialog With {.Filter = "Excel 통합 문서 (*.xlsx)|*.xlsx", .DefaultExt = "xlsx", .AddExtension = True,
                                               .FileName = String.Join("_", (FileName & "").Split(IO.Path.GetInvalidFileNameChars())) & ".xlsx"}
                If d.ShowDialog() <> DialogResult.OK Then Return False
                Path = d.FileName
            End Using
            Try
                WriteXlsx(Path, Spread, WithHeader)
                Return True
            Catch ex As Exception
                pelnodexModCommon.modCommon.ErrLog2("엑셀 저장 - " & ex.Message, True)
                Return False
            End Try
        End Function

        ''' <summary>Writes the grid to an .xlsx file (see SaveExcel).</summary>
        Friend Sub WriteXlsx(Path As String, Spread As FpSpread, WithHeader As Boolean)
            Dim Sheets As New List(Of SheetView)
            For i As Integer = 0 To Spread.Sheets.Count - 1
                If Spread.Sheets(i).RowCount > 0 Then Sheets.Add(Spread.Sheets(i))
            Next
            If Sheets.Count = 0 Then Sheets.Add(Spread.ActiveSheet)
            Using wb As New XLWorkbook()
                For Each Sheet As SheetView In Sheets
                    Dim Name As String = New String((If(Sheet.SheetName, "") & "").Where(Function(ch) "[]:*?/\".IndexOf(ch) < 0).ToArray())
                    If Name = "" Then Name = "Sheet"
                    If Name.Length > 28 Then Name = Name.Substring(0, 28)
                    Dim Unique As String = Name, k As Integer = 1
                    While wb.Worksheets.Any(Function(w) w.Name = Unique)
                        k += 1 : Unique = Name & k
                    End While
                    Dim ws As IXLWorksheet = wb.Worksheets.Add(Unique)
                    Dim Cols As List(Of Integer) = Enumerable.Range(0, Sheet.ColumnCount).Where(Function(c) Sheet.Columns(c).Visible).ToList()
                    Dim XRow As Integer = 1
                    If WithHeader AndAlso Sheet.ColumnHeader.Visible Then
                        For hr As Integer = 0 To Sheet.ColumnHeader.RowCount - 1
                            If Not Sheet.ColumnHeader.Rows(hr).Visible Then Continue For
                            For ci As Integer = 0 To Cols.Count - 1
                                Dim hc As Cell = Sheet.ColumnHeader.Cells(hr, Cols(ci))
                                Dim xc As IXLCell = ws.Cell(XRow, ci + 1)
                                xc.SetValue(Of String)(hc.Text & "")
                                xc.Style.Font.Bold = True
                                xc.Style.Fill.BackgroundColor = XLColor.LightGray
                                xc.Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                            Next
                            XRow += 1
                        Next
                    End If
                    Dim Last As Integer = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    For r As Integer = 0 To Last
                        If Not Sheet.Rows(r).Visible Then Continue For
                        For ci As Integer = 0 To Cols.Count - 1
                            Dim x As Cell = Sheet.Cells(r, Cols(ci))
                            Dim xc As IXLCell = ws.Cell(XRow, ci + 1)
                            Dim v As Object = x.Value
                            Dim s As String = x.Text & ""
                            Dim dv As Double
                            If TypeOf v Is Boolean Then
                                xc.SetValue(Of Boolean)(CBool(v))
                            ElseIf v IsNot Nothing AndAlso (TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Single OrElse TypeOf v Is Short) Then
                                xc.SetValue(Of Double)(CDbl(v))
                                If s.Contains(",") Then xc.Style.NumberFormat.Format = "#,##0"
                            ElseIf s.Trim() <> "" AndAlso Not (s.Trim().StartsWith("0") AndAlso s.Trim().Length > 1 AndAlso Not s.Trim().StartsWith("0.")) AndAlso
                                   Double.TryParse(s.Replace(",", ""), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, dv) Then
                                xc.SetValue(Of Double)(dv)
                                If s.Contains(",") Then xc.Style.NumberFormat.Format = "#,##0"
                            Else
                                xc.SetValue(Of String)(s)
                            End If
                        Next
                        XRow += 1
                    Next
                    For ci As Integer = 0 To Cols.Count - 1
                        ws.Column(ci + 1).Width = Math.Max(4, Sheet.Columns(Cols(ci)).Width / 7)
                    Next
                Next
                wb.SaveAs(Path)
            End Using
        End Sub
    End Module

    ''' <summary>
    ''' Prints one sheet through a PrintDocument. Header and Footer hold text with codes: /l /c /r
    ''' (left, centre, right), /n (new line), /p and /pc (page and page count), /d (date), /fn"name",
    ''' /fz"size", /fb1 /fi1 /fu1 /fk1 (bold, italic, underline, strike-out; 0 turns them off).
    ''' </summary>
    Public Class clsSpreadPrint
        Public Shared ReadOnly Property TitleFont As String = "/fn""굴림""/fz""16""/fb1/fu0"
        Public Shared ReadOnly Property HeaderFont As String = "/fn""굴림""/fz""9""/fb0/fu0"

        Friend Header As String = ""
        Friend Footer As String = ""
        Friend Margins As New Margins(50, 50, 50, 50)
        Friend Zoom As Single = 1
        Friend Landscape As Boolean
        Friend FitWidth As Boolean
        Friend ShowColumnHeader As Boolean = True
        Friend ShowRowHeader As Boolean

        Private ReadOnly Sheet As SheetView
        Private Scale As Single
        Private Cols As List(Of Integer)
        Private Groups As List(Of List(Of Integer))
        Private RowPages As List(Of List(Of Integer))
        Private Page As Integer
        Private Spans As List(Of Rectangle)
        Private HeaderSpans As List(Of Rectangle)

        Friend Sub New(Sheet As SheetView)
            Me.Sheet = Sheet
        End Sub

        ''' <summary>Prints to the default printer, after the print dialog when asked, or shows a preview.</summary>
        Friend Sub Run(DocumentName As String, ShowDialog As Boolean, Preview As Boolean)
            Using Doc As New PrintDocument With {.DocumentName = If(Trim(DocumentName & "") = "", "Sheet", DocumentName)}
                Doc.DefaultPageSettings.Landscape = Landscape
                Doc.DefaultPageSettings.Margins = Margins
                AddHandler Doc.BeginPrint, Sub() Groups = Nothing
                AddHandler Doc.PrintPage, AddressOf PrintPage
                If Preview Then
                    ' Mono previews each page on a bitmap of the paper standing upright, so a landscape
                    ' page is previewed upright on the paper turned sideways.
                    With Doc.DefaultPageSettings
                        If Landscape Then .PaperSize = New PaperSize(.PaperSize.PaperName, .PaperSize.Height, .PaperSize.Width) : .Landscape = False
                    End With
                    Using d As New PrintPreviewDialog With {.Document = Doc, .Width = 900, .Height = 700}
                        d.ShowDialog()
                    End Using
                    Exit Sub
                End If
                If ShowDialog Then
                    Using d As New PrintDialog With {.Document = Doc, .UseEXDialog = True}
                        If d.ShowDialog() <> DialogResult.OK Then Exit Sub
                    End Using
                End If
                Doc.PrintController = New StandardPrintController
                Doc.Print()
            End Using
        End Sub

        ' ---------- header and footer text ----------

        Private Class TextRun
            Public Text As String
            Public Font As Font
        End Class

        Private Class TextLine
            Public ReadOnly Parts() As List(Of TextRun) = {New List(Of TextRun), New List(Of TextRun), New List(Of TextRun)}
        End Class

        Private Shared ReadOnly Codes() As String = {"pc", "fn", "fz", "fb", "fi", "fu", "fk", "fs", "l", "c", "r", "n", "p", "d", "t", "f"}

        Private Shared Function ParseCodes(s As String, PageNo As Integer, Pages As Integer) As List(Of TextLine)
            Dim Lines As New List(Of TextLine) From {New TextLine}
            Dim FontName As String = "굴림", Size As Single = 9, Style As FontStyle = FontStyle.Regular
            Dim Align As Integer = 0
            Dim Buf As New System.Text.StringBuilder
            Dim Flush = Sub()
                            If Buf.Length = 0 Then Exit Sub
                            Lines(Lines.Count - 1).Parts(Align).Add(New TextRun With {.Text = Buf.ToString(), .Font = New Font(FontName, Size, Style)})
                            Buf.Clear()
                        End Sub
            Dim SetStyle = Sub(f As FontStyle, On_ As Boolean)
                               Style = If(On_, Style Or f, Style And Not f)
                           End Sub
            s = If(s, "")
            Dim i As Integer = 0
            While i < s.Length
                Dim Code As String = Nothing
                If s(i) = "/"c Then Code = Codes.FirstOrDefault(Function(k) String.Compare(s, i + 1, k, 0, k.Length, StringComparison.OrdinalIgnoreCase) = 0)
                If Code Is Nothing Then
                    Buf.Append(s(i)) : i += 1
                    Continue While
                End If
                i += 1 + Code.Length
                Dim Num As String = "", Arg As String = Nothing
                ' Only /fz takes a number; the style flags take one digit, so text after them may start with digits.
                While i < s.Length AndAlso Char.IsDigit(s(i)) AndAlso Code.StartsWith("f") AndAlso (Code = "fz" OrElse Num = "")
                    Num &= s(i) : i += 1
                End While
                If Code.StartsWith("f") AndAlso i < s.Length AndAlso s(i) = """"c Then
                    Dim j As Integer = s.IndexOf(""""c, i + 1)
                    If j < 0 Then j = s.Length
                    Arg = s.Substring(i + 1, j - i - 1) : i = Math.Min(j + 1, s.Length)
                End If
                Dim Flag As Boolean = (If(Arg, Num) <> "0")
                Select Case Code.ToLower()
                    Case "l", "c", "r" : Flush() : Align = "lcr".IndexOf(Code.ToLower())
                    Case "n" : Flush() : Lines.Add(New TextLine)
                    Case "p" : Buf.Append(PageNo)
                    Case "pc" : Buf.Append(Pages)
                    Case "d" : Buf.Append(Format(Now, "yyyy-MM-dd"))
                    Case "t" : Buf.Append(Format(Now, "HH:mm"))
                    Case "fn" : Flush() : If Arg <> "" Then FontName = Arg
                    Case "fz" : Flush() : If IsNumeric(If(Arg, Num)) AndAlso Val(If(Arg, Num)) > 0 Then Size = CSng(Val(If(Arg, Num)))
                    Case "fb" : Flush() : SetStyle(FontStyle.Bold, Flag)
                    Case "fi" : Flush() : SetStyle(FontStyle.Italic, Flag)
                    Case "fu" : Flush() : SetStyle(FontStyle.Underline, Flag)
                    Case "fk" : Flush() : SetStyle(FontStyle.Strikeout, Flag)
                End Select
            End While
            Flush()
            Return Lines
        End Function

        ''' <summary>Draws the lines from Top between Left and Right; returns the height used.</summary>
        Private Shared Function DrawLines(G As Graphics, Lines As List(Of TextLine), Left As Single, Right As Single, Top As Single, Draw As Boolean) As Single
            Dim Y As Single = Top
            Dim Sf As StringFormat = StringFormat.GenericTypographic
            Sf.FormatFlags = Sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            For Each L As TextLine In Lines
                Dim H As Single = 0
                For Each p In L.Parts
                    For Each tr In p
                        H = Math.Max(H, tr.Font.GetHeight(G))
                    Next
                Next
                If H = 0 Then H = New Font("굴림", 9).GetHeight(G)
                If Draw Then
                    For a As Integer = 0 To 2
                        Dim W As Single = L.Parts(a).Sum(Function(tr) G.MeasureString(tr.Text, tr.Font, PointF.Empty, Sf).Width)
                        Dim X As Single = If(a = 0, Left, If(a = 1, (Left + Right - W) / 2, Right - W))
                        For Each tr In L.Parts(a)
                            PrinterText.DrawText(G, tr.Text, tr.Font, Brushes.Black, X, Y + H - tr.Font.GetHeight(G), Sf)
                            X += G.MeasureString(tr.Text, tr.Font, PointF.Empty, Sf).Width
                        Next
                    Next
                End If
                Y += H * 1.15F
            Next
            Return Y - Top
        End Function

        ' ---------- the grid ----------

        Private Function FindSpans(Area As Func(Of Integer, Integer, Cell), RowCount As Integer, ColCount As Integer) As List(Of Rectangle)
            Dim L As New List(Of Rectangle)
            For r As Integer = 0 To RowCount - 1
                For c As Integer = 0 To ColCount - 1
                    Dim x As Cell = Area(r, c)
                    If x.RowSpan > 1 OrElse x.ColumnSpan > 1 Then L.Add(New Rectangle(c, r, Math.Max(1, x.ColumnSpan), Math.Max(1, x.RowSpan)))
                Next
            Next
            Return L
        End Function

        Private ReadOnly Property RowHeaderWidth As Single
            Get
                If Not ShowRowHeader Then Return 0
                Dim W As Single = 0
                For c As Integer = 0 To Sheet.RowHeader.ColumnCount - 1
                    W += Sheet.RowHeader.Columns(c).Width
                Next
                Return If(W = 0, 40, W)
            End Get
        End Property

        Private ReadOnly Property HeaderRows As List(Of Integer)
            Get
                If Not ShowColumnHeader OrElse Not Sheet.ColumnHeader.Visible Then Return New List(Of Integer)
                Return Enumerable.Range(0, Sheet.ColumnHeader.RowCount).Where(Function(r) Sheet.ColumnHeader.Rows(r).Visible).ToList()
            End Get
        End Property

        ''' <summary>Splits columns and rows into pages for the page's printable area.</summary>
        Private Sub Paginate(G As Graphics, Bounds As Rectangle)
            Cols = Enumerable.Range(0, Sheet.ColumnCount).Where(Function(c) Sheet.Columns(c).Visible).ToList()
            Dim Last As Integer = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim Rows As List(Of Integer) = Enumerable.Range(0, Last + 1).Where(Function(r) Sheet.Rows(r).Visible).ToList()
            Spans = FindSpans(Function(r, c) Sheet.Cells(r, c), Last + 1, Sheet.ColumnCount)
            HeaderSpans = FindSpans(Function(r, c) Sheet.ColumnHeader.Cells(r, c), Sheet.ColumnHeader.RowCount, Sheet.ColumnHeader.ColumnCount)

            Scale = Zoom * 100.0F / 96.0F
            Dim TotalW As Single = RowHeaderWidth + Cols.Sum(Function(c) Sheet.Columns(c).Width)
            If FitWidth AndAlso TotalW * Scale > Bounds.Width Then Scale = Bounds.Width / TotalW
            Dim AvailW As Single = Bounds.Width / Scale - RowHeaderWidth
            Groups = SplitPages(Cols, Function(c) Sheet.Columns(c).Width, AvailW)

            Dim TopH As Single = DrawLines(G, ParseCodes(Header, 1, 1), 0, 0, 0, False)
            Dim BottomH As Single = DrawLines(G, ParseCodes(Footer, 1, 1), 0, 0, 0, False)
            Dim AvailH As Single = (Bounds.Height - TopH - BottomH - 10) / Scale - HeaderRows.Sum(Function(r) Sheet.ColumnHeader.Rows(r).Height)
            RowPages = SplitPages(Rows, Function(r) Sheet.Rows(r).Height, AvailH)
            Page = 0
        End Sub

        ''' <summary>Cuts Items into runs whose sizes add up to at most Avail (each run holds one at least).</summary>
        Private Shared Function SplitPages(Items As List(Of Integer), Size As Func(Of Integer, Single), Avail As Single) As List(Of List(Of Integer))
            Dim Pages As New List(Of List(Of Integer)) From {New List(Of Integer)}
            Dim Used As Single = 0
            For Each i In Items
                If Used + Size(i) > Avail AndAlso Pages.Last().Count > 0 Then
                    Pages.Add(New List(Of Integer)) : Used = 0
                End If
                Pages.Last().Add(i) : Used += Size(i)
            Next
            Return Pages
        End Function

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Dim G As Graphics = e.Graphics
            G.PageUnit = GraphicsUnit.Display
            Dim B As Rectangle = PrinterText.MarginRect(e)
            If Groups Is Nothing Then Paginate(G, B)
            Dim Pages As Integer = Groups.Count * RowPages.Count
            Dim Group As List(Of Integer) = Groups(Page \ RowPages.Count)
            Dim RowsOnPage As List(Of Integer) = RowPages(Page Mod RowPages.Count)
            Page += 1

            Dim TopH As Single = DrawLines(G, ParseCodes(Header, Page, Pages), B.Left, B.Right, B.Top, True)
            Dim Foot As List(Of TextLine) = ParseCodes(Footer, Page, Pages)
            DrawLines(G, Foot, B.Left, B.Right, B.Bottom - DrawLines(G, Foot, 0, 0, 0, False), True)

            Dim State = G.Save()
            G.TranslateTransform(B.Left, B.Top + TopH + 5)
            G.ScaleTransform(Scale, Scale)
            Dim GridPen As New Pen(Color.Gray, 1)
            Dim HeadBack As New SolidBrush(Color.FromArgb(235, 235, 235))
            Dim RHW As Single = RowHeaderWidth

            ' x positions of the page's columns
            Dim XOf As New Dictionary(Of Integer, Single)
            Dim X As Single = RHW
            For Each c In Group
                XOf(c) = X : X += Sheet.Columns(c).Width
            Next

            ' column header
            Dim Y As Single = 0
            Dim HRows As List(Of Integer) = HeaderRows
            Dim YOfH As New Dictionary(Of Integer, Single)
            For Each hr In HRows
                YOfH(hr) = Y : Y += Sheet.ColumnHeader.Rows(hr).Height
            Next
            If HRows.Count > 0 Then
                If RHW > 0 Then
                    G.FillRectangle(HeadBack, 0, 0, RHW, Y)
                    G.DrawRectangle(GridPen, 0, 0, RHW, Y)
                End If
                For Each hr In HRows
                    For Each c In Group
                        Dim CR As RectangleF
                        If Not CellRect(HeaderSpans, hr, c, Group, HRows, XOf, YOfH, Function(rr) Sheet.ColumnHeader.Rows(rr).Height, CR) Then Continue For
                        Dim hc As Cell = Sheet.ColumnHeader.Cells(hr, c)
                        G.FillRectangle(HeadBack, CR)
                        G.DrawRectangle(GridPen, CR.X, CR.Y, CR.Width, CR.Height)
                        DrawText(G, hc.Text, If(hc.Font, DefaultFont), Brushes.Black, CR, CellHorizontalAlignment.Center)
                    Next
                Next
            End If

            ' rows
            Dim YOf As New Dictionary(Of Integer, Single)
            For Each r In RowsOnPage
                YOf(r) = Y : Y += Sheet.Rows(r).Height
            Next
            For Each r In RowsOnPage
                If RHW > 0 Then
                    Dim RR As New RectangleF(0, YOf(r), RHW, Sheet.Rows(r).Height)
                    G.FillRectangle(HeadBack, RR)
                    G.DrawRectangle(GridPen, RR.X, RR.Y, RR.Width, RR.Height)
                    DrawText(G, Sheet.Rows(r).Label, DefaultFont, Brushes.Black, RR, CellHorizontalAlignment.Center)
                End If
                For Each c In Group
                    Dim CR As RectangleF
                    If Not CellRect(Spans, r, c, Group, RowsOnPage, XOf, YOf, Function(rr) Sheet.Rows(rr).Height, CR) Then Continue For
                    Dim cl As Cell = Sheet.Cells(r, c)
                    Dim Back As Color = cl.BackColor
                    If Not Back.IsEmpty AndAlso Back.ToArgb() <> Color.White.ToArgb() AndAlso Back.A > 0 Then
                        Using br As New SolidBrush(Back)
                            G.FillRectangle(br, CR)
                        End Using
                    End If
                    G.DrawRectangle(GridPen, CR.X, CR.Y, CR.Width, CR.Height)
                    Dim Fore As Color = If(cl.ForeColor.IsEmpty, Color.Black, cl.ForeColor)
                    Using br As New SolidBrush(Fore)
                        If TypeOf cl.CellType Is CellType.CheckBoxCellType Then
                            Dim s As Single = Math.Min(12, CR.Height - 4)
                            Dim cb As New RectangleF(CR.X + (CR.Width - s) / 2, CR.Y + (CR.Height - s) / 2, s, s)
                            G.DrawRectangle(Pens.Black, cb.X, cb.Y, cb.Width, cb.Height)
                            Dim v As Object = cl.Value
                            If v IsNot Nothing AndAlso (v.ToString() = "1" OrElse String.Equals(v.ToString(), "True", StringComparison.OrdinalIgnoreCase)) Then
                                G.DrawLines(New Pen(Fore, 2), {New PointF(cb.X + 2, cb.Y + s / 2), New PointF(cb.X + s / 2.5F, cb.Bottom - 2), New PointF(cb.Right - 2, cb.Y + 2)})
                            End If
                        Else
                            DrawText(G, cl.Text, If(cl.Font, DefaultFont), br, CR, cl.HorizontalAlignment)
                        End If
                    End Using
                Next
            Next
            G.Restore(State)
            e.HasMorePages = Page < Pages
            If Not e.HasMorePages Then Groups = Nothing
        End Sub

        Private ReadOnly Property DefaultFont As Font
            Get
                Return If(Sheet.DefaultStyle.Font, New Font("굴림", 9))
            End Get
        End Property

        ''' <summary>The rectangle of a cell on this page, merged over its span; False for a cell a span covers.</summary>
        Private Function CellRect(SpanList As List(Of Rectangle), r As Integer, c As Integer, Group As List(Of Integer), RowList As List(Of Integer),
                                  XOf As Dictionary(Of Integer, Single), YOf As Dictionary(Of Integer, Single), HeightOf As Func(Of Integer, Single),
                                  ByRef Result As RectangleF) As Boolean
            Dim Span As Rectangle = New Rectangle(c, r, 1, 1)
            For Each s In SpanList
                If s.Contains(c, r) Then Span = s : Exit For
            Next
            ' the first printed cell of the span draws it
            Dim FirstCell As Point? = Nothing
            For Each rr In RowList
                If rr < Span.Top OrElse rr >= Span.Bottom Then Continue For
                For Each cc In Group
                    If cc >= Span.Left AndAlso cc < Span.Right Then FirstCell = New Point(cc, rr) : Exit For
                Next
                If FirstCell.HasValue Then Exit For
            Next
            If Not FirstCell.HasValue OrElse FirstCell.Value <> New Point(c, r) Then Return False
            Dim W As Single = Group.Where(Function(cc) cc >= Span.Left AndAlso cc < Span.Right).Sum(Function(cc) Sheet.Columns(cc).Width)
            Dim H As Single = RowList.Where(Function(rr) rr >= Span.Top AndAlso rr < Span.Bottom).Sum(Function(rr) HeightOf(rr))
            Result = New RectangleF(XOf(c), YOf(r), W, H)
            Return True
        End Function

        Private Shared Sub DrawText(G As Graphics, Text As String, Font As Font, Brush As Brush, R As RectangleF, Align As CellHorizontalAlignment)
            If String.IsNullOrEmpty(Text) Then Exit Sub
            Dim Sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.None, .FormatFlags = StringFormatFlags.NoWrap}
            If Align = CellHorizontalAlignment.General Then
                Dim d As Double
                Align = If(Double.TryParse(Text.Replace(",", ""), d), CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
            End If
            Sf.Alignment = If(Align = CellHorizontalAlignment.Center, StringAlignment.Center, If(Align = CellHorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near))
            Dim Inner As RectangleF = R
            Inner.Inflate(-2, 0)
            PrinterText.DrawText(G, Text, Font, Brush, Inner, Sf)
        End Sub
    End Class
End Namespace
