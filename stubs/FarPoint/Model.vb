' The sheet model of the stand-in grid: sheets, cells, rows, columns, headers, spans, selections. Values keep their type;
' Text is the shown form given by the cell type; row and column styles apply to cells that do not set their own.
Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
        Distributed
        Justify
    End Enum

    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
        Distributed
        Justify
    End Enum

    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
        Sparkline = 8
    End Enum

    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum

    ''' <summary>Stored state of one cell; Nothing/Empty members inherit from row, column and sheet.</summary>
    Public Class CellData
        Public Value As Object
        Public Formula As String
        Public Tag As Object
        Public Note As String
        Public CellType As CellType.ICellType
        Public Locked As Boolean?
        Public ForeColor As Color = Color.Empty
        Public BackColor As Color = Color.Empty
        Public Font As Font
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Border As Object
        Public Function Clone() As CellData
            Return DirectCast(MemberwiseClone(), CellData)
        End Function
        Public ReadOnly Property IsStyleEmpty As Boolean
            Get
                Return CellType Is Nothing AndAlso Not Locked.HasValue AndAlso ForeColor.IsEmpty AndAlso BackColor.IsEmpty AndAlso
                    Font Is Nothing AndAlso Not HAlign.HasValue AndAlso Not VAlign.HasValue AndAlso Border Is Nothing
            End Get
        End Property
    End Class

    ''' <summary>Style shared by a row, column or area default.</summary>
    Public Class StyleInfo
        Public Property CellType As CellType.ICellType
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property Font As Font
        Public Property Locked As Boolean?
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property NoteIndicatorColor As Color
        Public Property Parent As String
        Public Property Renderer As Object
        Public Property Border As Object
        Public Property Name As String
        Public Property VisualStyles As VisualStyles
    End Class

    Public Class DefaultStyle
        Inherits StyleInfo
    End Class

    Friend Enum AreaKind
        Data
        ColHead
        RowHead
        Other
    End Enum

    ''' <summary>A rectangular block of cells: rows of CellData plus row and column objects.</summary>
    Public Class CellArea
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly Data As New List(Of List(Of CellData))
        Friend ReadOnly RowList As New List(Of Row)
        Friend ReadOnly ColList As New List(Of Column)
        Friend ReadOnly Spans As New List(Of Rectangle) ' X=col, Y=row, Width=colCount, Height=rowCount
        Public ReadOnly Property DefaultStyle As New DefaultStyle
        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns
        Friend ReadOnly Kind As AreaKind
        Friend DefaultRowHeight As Single = 20
        Friend DefaultColWidth As Single = 60

        Friend Sub New(sheet As SheetView, kind As AreaKind)
            Me.Sheet = sheet
            Me.Kind = kind
            Cells = New Cells(Me)
            Rows = New Rows(Me)
            Columns = New Columns(Me)
        End Sub

        Friend ReadOnly Property IsHeader As Boolean
            Get
                Return Kind <> AreaKind.Data
            End Get
        End Property

        ''' <summary>Rows that give heights and visibility: a row header follows the sheet's rows.</summary>
        Friend ReadOnly Property RowsG As List(Of Row)
            Get
                Return If(Kind = AreaKind.RowHead AndAlso Sheet IsNot Nothing, Sheet.Area.RowList, RowList)
            End Get
        End Property
        ''' <summary>Columns that give widths and visibility: a column header follows the sheet's columns.</summary>
        Friend ReadOnly Property ColsG As List(Of Column)
            Get
                Return If(Kind = AreaKind.ColHead AndAlso Sheet IsNot Nothing, Sheet.Area.ColList, ColList)
            End Get
        End Property

        Private ReadOnly Property SyncRows As CellArea
            Get
                Return If(Kind = AreaKind.Data AndAlso Sheet IsNot Nothing AndAlso Sheet.RH IsNot Nothing, Sheet.RH.Area, Nothing)
            End Get
        End Property
        Private ReadOnly Property SyncCols As CellArea
            Get
                Return If(Kind = AreaKind.Data AndAlso Sheet IsNot Nothing AndAlso Sheet.CH IsNot Nothing, Sheet.CH.Area, Nothing)
            End Get
        End Property

        Friend ReadOnly Property RowCountI As Integer
            Get
                Return RowList.Count
            End Get
        End Property
        Friend ReadOnly Property ColCountI As Integer
            Get
                Return ColList.Count
            End Get
        End Property

        Friend Sub SetRowCount(n As Integer)
            If n < 0 Then n = 0
            While RowList.Count < n
                InsertRowsI(RowList.Count, 1)
            End While
            If RowList.Count > n Then RemoveRowsI(n, RowList.Count - n)
        End Sub

        Friend Sub SetColCount(n As Integer)
            If n < 0 Then n = 0
            While ColList.Count < n
                InsertColsI(ColList.Count, 1)
            End While
            If ColList.Count > n Then RemoveColsI(n, ColList.Count - n)
        End Sub

        Friend Sub InsertRowsI(at As Integer, n As Integer)
            SyncRows?.InsertRowsI(Math.Min(at, SyncRows.RowCountI), n)
            For i = 0 To n - 1
                Dim line As New List(Of CellData)
                For c = 1 To ColList.Count : line.Add(Nothing) : Next
                Data.Insert(at, line)
                RowList.Insert(at, New Row(Me) With {.Height = DefaultRowHeight})
            Next
            For i = 0 To Spans.Count - 1
                Dim s = Spans(i)
                If s.Y >= at Then s.Y += n : Spans(i) = s
            Next
        End Sub

        Friend Sub RemoveRowsI(at As Integer, n As Integer)
            SyncRows?.RemoveRowsI(at, n)
            n = Math.Min(n, RowList.Count - at)
            If n <= 0 Then Return
            Data.RemoveRange(at, n)
            RowList.RemoveRange(at, n)
            For i = Spans.Count - 1 To 0 Step -1
                Dim s = Spans(i)
                If s.Y >= at AndAlso s.Y < at + n Then
                    Spans.RemoveAt(i)
                ElseIf s.Y >= at + n Then
                    s.Y -= n : Spans(i) = s
                End If
            Next
        End Sub

        Friend Sub InsertColsI(at As Integer, n As Integer)
            SyncCols?.InsertColsI(Math.Min(at, SyncCols.ColCountI), n)
            For i = 0 To n - 1
                For Each line In Data : line.Insert(at, Nothing) : Next
                ColList.Insert(at, New Column(Me) With {.Width = DefaultColWidth})
            Next
            For i = 0 To Spans.Count - 1
                Dim s = Spans(i)
                If s.X >= at Then s.X += n : Spans(i) = s
            Next
        End Sub

        Friend Sub RemoveColsI(at As Integer, n As Integer)
            SyncCols?.RemoveColsI(at, n)
            n = Math.Min(n, ColList.Count - at)
            If n <= 0 Then Return
            For Each line In Data : line.RemoveRange(at, n) : Next
            ColList.RemoveRange(at, n)
            For i = Spans.Count - 1 To 0 Step -1
                Dim s = Spans(i)
                If s.X >= at AndAlso s.X < at + n Then
                    Spans.RemoveAt(i)
                ElseIf s.X >= at + n Then
                    s.X -= n : Spans(i) = s
                End If
            Next
        End Sub

        Friend Function Peek(r As Integer, c As Integer) As CellData
            If r < 0 OrElse c < 0 OrElse r >= RowList.Count OrElse c >= ColList.Count Then Return Nothing
            Return Data(r)(c)
        End Function

        Friend Function Touch(r As Integer, c As Integer) As CellData
            If r < 0 OrElse c < 0 Then Return New CellData
            If r >= RowList.Count Then SetRowCount(r + 1)
            If c >= ColList.Count Then SetColCount(c + 1)
            Dim d = Data(r)(c)
            If d Is Nothing Then d = New CellData : Data(r)(c) = d
            Return d
        End Function

        Friend Function SpanAt(r As Integer, c As Integer) As Rectangle
            For Each s In Spans
                If r >= s.Y AndAlso r < s.Bottom AndAlso c >= s.X AndAlso c < s.Right Then Return s
            Next
            Return Rectangle.Empty
        End Function

        ' effective style lookups: cell, then row, then column, then area default
        Friend Function EffCellType(r As Integer, c As Integer) As CellType.ICellType
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.CellType IsNot Nothing Then Return d.CellType
            If r >= 0 AndAlso r < RowList.Count AndAlso RowList(r).CellType IsNot Nothing Then Return RowList(r).CellType
            If c >= 0 AndAlso c < ColList.Count AndAlso ColList(c).CellType IsNot Nothing Then Return ColList(c).CellType
            Return DefaultStyle.CellType
        End Function
        Friend Function EffLocked(r As Integer, c As Integer) As Boolean
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.Locked.HasValue Then Return d.Locked.Value
            If r >= 0 AndAlso r < RowList.Count AndAlso RowList(r).LockedN.HasValue Then Return RowList(r).LockedN.Value
            If c >= 0 AndAlso c < ColList.Count AndAlso ColList(c).LockedN.HasValue Then Return ColList(c).LockedN.Value
            If DefaultStyle.Locked.HasValue Then Return DefaultStyle.Locked.Value
            Return False
        End Function
        Friend Function EffFore(r As Integer, c As Integer) As Color
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso Not d.ForeColor.IsEmpty Then Return d.ForeColor
            If r >= 0 AndAlso r < RowList.Count AndAlso Not RowList(r).ForeColor.IsEmpty Then Return RowList(r).ForeColor
            If c >= 0 AndAlso c < ColList.Count AndAlso Not ColList(c).ForeColor.IsEmpty Then Return ColList(c).ForeColor
            Return DefaultStyle.ForeColor
        End Function
        Friend Function EffBack(r As Integer, c As Integer) As Color
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso Not d.BackColor.IsEmpty Then Return d.BackColor
            If r >= 0 AndAlso r < RowList.Count AndAlso Not RowList(r).BackColor.IsEmpty Then Return RowList(r).BackColor
            If c >= 0 AndAlso c < ColList.Count AndAlso Not ColList(c).BackColor.IsEmpty Then Return ColList(c).BackColor
            Return DefaultStyle.BackColor
        End Function
        Friend Function EffFont(r As Integer, c As Integer) As Font
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.Font IsNot Nothing Then Return d.Font
            If r >= 0 AndAlso r < RowList.Count AndAlso RowList(r).Font IsNot Nothing Then Return RowList(r).Font
            If c >= 0 AndAlso c < ColList.Count AndAlso ColList(c).Font IsNot Nothing Then Return ColList(c).Font
            Return DefaultStyle.Font
        End Function
        Friend Function EffHAlign(r As Integer, c As Integer) As CellHorizontalAlignment
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.HAlign.HasValue Then Return d.HAlign.Value
            If r >= 0 AndAlso r < RowList.Count AndAlso RowList(r).HorizontalAlignment <> CellHorizontalAlignment.General Then Return RowList(r).HorizontalAlignment
            If c >= 0 AndAlso c < ColList.Count AndAlso ColList(c).HorizontalAlignment <> CellHorizontalAlignment.General Then Return ColList(c).HorizontalAlignment
            Return DefaultStyle.HorizontalAlignment
        End Function
        Friend Function EffVAlign(r As Integer, c As Integer) As CellVerticalAlignment
            Dim d = Peek(r, c)
            If d IsNot Nothing AndAlso d.VAlign.HasValue Then Return d.VAlign.Value
            If r >= 0 AndAlso r < RowList.Count AndAlso RowList(r).VerticalAlignment <> CellVerticalAlignment.General Then Return RowList(r).VerticalAlignment
            If c >= 0 AndAlso c < ColList.Count AndAlso ColList(c).VerticalAlignment <> CellVerticalAlignment.General Then Return ColList(c).VerticalAlignment
            Return DefaultStyle.VerticalAlignment
        End Function

        Friend Function GetText(r As Integer, c As Integer) As String
            Dim d = Peek(r, c)
            If d Is Nothing Then Return ""
            Dim v = d.Value
            If d.Formula IsNot Nothing AndAlso Sheet IsNot Nothing AndAlso Not IsHeader Then v = Sheet.EvalFormula(d.Formula)
            Dim ct = EffCellType(r, c)
            If ct IsNot Nothing Then Return ct.Format(v)
            Return CellType.BaseCellType.FormatGeneral(v)
        End Function

        Friend Sub SetText(r As Integer, c As Integer, t As String)
            Dim ct = EffCellType(r, c)
            Dim v As Object
            If ct IsNot Nothing Then v = ct.Parse(t) Else v = If(String.IsNullOrEmpty(t), Nothing, t)
            Touch(r, c).Value = v
        End Sub

        Friend Sub Changed()
            If Sheet IsNot Nothing Then Sheet.Changed()
        End Sub

        Friend Function CloneFor(owner As SheetView) As CellArea
            Dim a As New CellArea(owner, Kind)
            a.DefaultRowHeight = DefaultRowHeight : a.DefaultColWidth = DefaultColWidth
            For Each line In Data
                a.Data.Add(line.Select(Function(d) If(d Is Nothing, Nothing, d.Clone())).ToList())
            Next
            For Each r In RowList : a.RowList.Add(r.CloneFor(a)) : Next
            For Each c In ColList : a.ColList.Add(c.CloneFor(a)) : Next
            a.Spans.AddRange(Spans)
            a.DefaultStyle.CellType = DefaultStyle.CellType
            a.DefaultStyle.BackColor = DefaultStyle.BackColor
            a.DefaultStyle.ForeColor = DefaultStyle.ForeColor
            a.DefaultStyle.Font = DefaultStyle.Font
            a.DefaultStyle.Locked = DefaultStyle.Locked
            a.DefaultStyle.HorizontalAlignment = DefaultStyle.HorizontalAlignment
            a.DefaultStyle.VerticalAlignment = DefaultStyle.VerticalAlignment
            Return a
        End Function
    End Class

    ''' <summary>A cell or a block of cells; setting a property sets it on every cell of the block.</summary>
    Public Class Cell
        Private ReadOnly A As CellArea
        Private ReadOnly R1, C1, R2, C2 As Integer

        Friend Sub New(area As CellArea, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            A = area
            Me.R1 = Math.Min(r1, r2) : Me.C1 = Math.Min(c1, c2)
            Me.R2 = Math.Max(r1, r2) : Me.C2 = Math.Max(c1, c2)
        End Sub

        Private Sub ForEachCell(act As Action(Of CellData))
            For r = R1 To R2
                For c = C1 To C2
                    act(A.Touch(r, c))
                Next
            Next
            A.Changed()
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return R1
            End Get
        End Property
        Public ReadOnly Property Column As Integer
            Get
                Return C1
            End Get
        End Property
        Public ReadOnly Property Index As Integer ' not meaningful for cells; the row
            Get
                Return R1
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim d = A.Peek(R1, C1)
                If d Is Nothing Then Return Nothing
                If d.Formula IsNot Nothing AndAlso Not A.IsHeader Then Return A.Sheet.EvalFormula(d.Formula)
                Return d.Value
            End Get
            Set(v As Object)
                If TypeOf v Is DBNull Then v = Nothing
                ForEachCell(Sub(d)
                         d.Value = v : d.Formula = Nothing
                     End Sub)
            End Set
        End Property

        Public Property Text As String
            Get
                Return A.GetText(R1, C1)
            End Get
            Set(v As String)
                For r = R1 To R2
                    For c = C1 To C2
                        A.SetText(r, c, v) : A.Peek(r, c).Formula = Nothing
                    Next
                Next
                A.Changed()
            End Set
        End Property

        Public Property Formula As String
            Get
                Dim d = A.Peek(R1, C1)
                Return If(d Is Nothing OrElse d.Formula Is Nothing, "", d.Formula)
            End Get
            Set(v As String)
                ForEachCell(Sub(d) d.Formula = If(String.IsNullOrEmpty(v), Nothing, v))
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim d = A.Peek(R1, C1)
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(v As Object)
                ForEachCell(Sub(d) d.Tag = v)
            End Set
        End Property

        Public Property Note As String
            Get
                Dim d = A.Peek(R1, C1)
                Return If(d Is Nothing, Nothing, d.Note)
            End Get
            Set(v As String)
                ForEachCell(Sub(d) d.Note = v)
            End Set
        End Property

        Public Property CellType As CellType.ICellType
            Get
                Return A.EffCellType(R1, C1)
            End Get
            Set(v As CellType.ICellType)
                ForEachCell(Sub(d) d.CellType = v)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return A.EffLocked(R1, C1)
            End Get
            Set(v As Boolean)
                ForEachCell(Sub(d) d.Locked = v)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return A.EffFore(R1, C1)
            End Get
            Set(v As Color)
                ForEachCell(Sub(d) d.ForeColor = v)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return A.EffBack(R1, C1)
            End Get
            Set(v As Color)
                ForEachCell(Sub(d) d.BackColor = v)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return A.EffFont(R1, C1)
            End Get
            Set(v As Font)
                ForEachCell(Sub(d) d.Font = v)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return A.EffHAlign(R1, C1)
            End Get
            Set(v As CellHorizontalAlignment)
                ForEachCell(Sub(d) d.HAlign = v)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return A.EffVAlign(R1, C1)
            End Get
            Set(v As CellVerticalAlignment)
                ForEachCell(Sub(d) d.VAlign = v)
            End Set
        End Property

        Public Property Border As Object
            Get
                Dim d = A.Peek(R1, C1)
                Return If(d Is Nothing, Nothing, d.Border)
            End Get
            Set(v As Object)
                ForEachCell(Sub(d) d.Border = v)
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Dim s = A.SpanAt(R1, C1)
                Return If(s.IsEmpty OrElse s.Y <> R1 OrElse s.X <> C1, 1, s.Height)
            End Get
            Set(v As Integer)
                SetSpan(v, ColumnSpan)
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim s = A.SpanAt(R1, C1)
                Return If(s.IsEmpty OrElse s.Y <> R1 OrElse s.X <> C1, 1, s.Width)
            End Get
            Set(v As Integer)
                SetSpan(RowSpan, v)
            End Set
        End Property

        Private Sub SetSpan(rows As Integer, cols As Integer)
            A.Spans.RemoveAll(Function(s) s.X = C1 AndAlso s.Y = R1)
            If rows > 1 OrElse cols > 1 Then A.Spans.Add(New Rectangle(C1, R1, Math.Max(1, cols), Math.Max(1, rows)))
            A.Changed()
        End Sub

        Public Property ImeMode As ImeMode
        Public Property CanFocus As Boolean = True
    End Class

    Public Class Cells
        Private ReadOnly A As CellArea
        Friend Sub New(area As CellArea)
            A = area
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(A, row, column, row, column)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(A, row, column, row2, column2)
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function
        Public Function [Get](row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Return Item(row, column, row2, column2)
        End Function
    End Class

    ''' <summary>Common part of Row and Column.</summary>
    Public MustInherit Class HeaderLine
        Friend ReadOnly A As CellArea
        Friend LockedN As Boolean?
        Friend Sub New(area As CellArea)
            A = area
        End Sub
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property CellType As CellType.ICellType
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property Border As Object
        Public Property Resizable As Boolean = True
        Public Property ImeMode As ImeMode
        Public Property AllowAutoSort As Boolean
        Public Property AllowAutoFilter As Boolean
        Public Property SortIndicator As Object
        Public Property CanFocus As Boolean = True
        Public Property VisualStyles As VisualStyles
        Public Property Locked As Boolean
            Get
                Return LockedN.GetValueOrDefault(A.DefaultStyle.Locked.GetValueOrDefault(False))
            End Get
            Set(v As Boolean)
                LockedN = v
            End Set
        End Property
        Friend Sub CopyTo(o As HeaderLine)
            o.Visible = Visible : o.Tag = Tag : o.CellType = CellType : o.ForeColor = ForeColor : o.BackColor = BackColor
            o.Font = Font : o.HorizontalAlignment = HorizontalAlignment : o.VerticalAlignment = VerticalAlignment
            o.Border = Border : o.Resizable = Resizable : o.LockedN = LockedN : o.ImeMode = ImeMode
        End Sub
    End Class

    Public Class Row
        Inherits HeaderLine
        Friend Sub New(area As CellArea)
            MyBase.New(area)
        End Sub
        Public Property Height As Single = 20
        Public ReadOnly Property Index As Integer
            Get
                Return A.RowList.IndexOf(Me)
            End Get
        End Property
        Public Property Label As String
            Get
                If A.Sheet Is Nothing Then Return ""
                Dim i = Index
                Dim h = A.Sheet.RowHeader.Area
                If h.ColCountI = 0 OrElse i < 0 Then Return CStr(i + 1)
                Dim t = h.GetText(i, h.ColCountI - 1)
                Return If(t = "", CStr(i + 1), t)
            End Get
            Set(v As String)
                If A.Sheet Is Nothing Then Return
                Dim h = A.Sheet.RowHeader.Area
                If h.ColCountI = 0 Then h.SetColCount(1)
                h.Touch(Index, h.ColCountI - 1).Value = v
            End Set
        End Property
        Public Function GetPreferredHeight() As Single
            Return A.Sheet.GetPreferredRowHeight(Index)
        End Function
        Friend Function CloneFor(area As CellArea) As Row
            Dim r As New Row(area) With {.Height = Height}
            CopyTo(r)
            Return r
        End Function
    End Class

    Public Class Column
        Inherits HeaderLine
        Friend Sub New(area As CellArea)
            MyBase.New(area)
        End Sub
        Public Property Width As Single = 60
        Public Property DataField As String
        Public ReadOnly Property Index As Integer
            Get
                Return A.ColList.IndexOf(Me)
            End Get
        End Property
        ''' <summary>Text of the column's last column-header row (the one Columns("label") finds).</summary>
        Public Property Label As String
            Get
                If A.Sheet Is Nothing OrElse A.IsHeader Then Return ""
                Dim h = A.Sheet.ColumnHeader.Area
                Dim i = Index
                If h.RowCountI = 0 OrElse i < 0 Then Return ""
                Return h.GetText(h.RowCountI - 1, i)
            End Get
            Set(v As String)
                If A.Sheet Is Nothing OrElse A.IsHeader Then Return
                Dim h = A.Sheet.ColumnHeader.Area
                If h.RowCountI = 0 Then h.SetRowCount(1)
                h.Touch(h.RowCountI - 1, Index).Value = v
                A.Changed()
            End Set
        End Property
        Public Function GetPreferredWidth() As Single
            Return A.Sheet.GetPreferredColumnWidth(Index)
        End Function
        Friend Function CloneFor(area As CellArea) As Column
            Dim c As New Column(area) With {.Width = Width, .DataField = DataField}
            CopyTo(c)
            Return c
        End Function
    End Class

    Public Class Rows
        Private ReadOnly A As CellArea
        Friend Sub New(area As CellArea)
            A = area
            [Default] = New Row(area)
        End Sub
        Public ReadOnly Property [Default] As Row
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                If index >= A.RowCountI Then A.SetRowCount(index + 1)
                Return A.RowList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As RowRange
            Get
                Return New RowRange(Enumerable.Range(Math.Min(index, index2), Math.Abs(index2 - index) + 1).Select(Function(i) Item(i)).ToList())
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return Item(index)
        End Function
        Public Property Count As Integer
            Get
                Return A.RowCountI
            End Get
            Set(v As Integer)
                If A.Sheet IsNot Nothing AndAlso Not A.IsHeader Then A.Sheet.RowCount = v Else A.SetRowCount(v)
            End Set
        End Property
        Public Sub Add(row As Integer, count As Integer)
            A.InsertRowsI(row, count) : A.Changed()
        End Sub
        Public Sub Remove(row As Integer, count As Integer)
            A.RemoveRowsI(row, count) : A.Changed()
        End Sub
    End Class

    Public Class Columns
        Private ReadOnly A As CellArea
        Friend Sub New(area As CellArea)
            A = area
            [Default] = New Column(area)
        End Sub
        Public ReadOnly Property [Default] As Column
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                If index >= A.ColCountI Then A.SetColCount(index + 1)
                Return A.ColList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As ColumnRange
            Get
                Return New ColumnRange(Enumerable.Range(Math.Min(index, index2), Math.Abs(index2 - index) + 1).Select(Function(i) Item(i)).ToList())
            End Get
        End Property
        ''' <summary>The column whose label is the given text (Nothing when none).</summary>
        Default Public ReadOnly Property Item(label As String) As Column
            Get
                Return A.ColList.FirstOrDefault(Function(c) c.Label = label)
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return Item(index)
        End Function
        Public Property Count As Integer
            Get
                Return A.ColCountI
            End Get
            Set(v As Integer)
                If A.Sheet IsNot Nothing AndAlso Not A.IsHeader Then A.Sheet.ColumnCount = v Else A.SetColCount(v)
            End Set
        End Property
        Public Sub Add(column As Integer, count As Integer)
            A.InsertColsI(column, count) : A.Changed()
        End Sub
        Public Sub Remove(column As Integer, count As Integer)
            A.RemoveColsI(column, count) : A.Changed()
        End Sub
    End Class

    ''' <summary>Several rows set at once.</summary>
    Public Class RowRange
        Private ReadOnly L As List(Of Row)
        Friend Sub New(l As List(Of Row))
            Me.L = l
        End Sub
        Public WriteOnly Property Visible As Boolean
            Set(v As Boolean)
                L.ForEach(Sub(x) x.Visible = v)
            End Set
        End Property
        Public WriteOnly Property Height As Single
            Set(v As Single)
                L.ForEach(Sub(x) x.Height = v)
            End Set
        End Property
        Public WriteOnly Property BackColor As Color
            Set(v As Color)
                L.ForEach(Sub(x) x.BackColor = v)
            End Set
        End Property
        Public WriteOnly Property Locked As Boolean
            Set(v As Boolean)
                L.ForEach(Sub(x) x.Locked = v)
            End Set
        End Property
    End Class

    Public Class ColumnRange
        Private ReadOnly L As List(Of Column)
        Friend Sub New(l As List(Of Column))
            Me.L = l
        End Sub
        Public WriteOnly Property Visible As Boolean
            Set(v As Boolean)
                L.ForEach(Sub(x) x.Visible = v)
            End Set
        End Property
        Public WriteOnly Property Width As Single
            Set(v As Single)
                L.ForEach(Sub(x) x.Width = v)
            End Set
        End Property
        Public WriteOnly Property BackColor As Color
            Set(v As Color)
                L.ForEach(Sub(x) x.BackColor = v)
            End Set
        End Property
        Public WriteOnly Property Locked As Boolean
            Set(v As Boolean)
                L.ForEach(Sub(x) x.Locked = v)
            End Set
        End Property
    End Class

    ''' <summary>Column header or row header of a sheet.</summary>
    Public Class SheetHeader
        Friend ReadOnly Area As CellArea
        Private ReadOnly IsColumnHeader As Boolean
        Friend Sub New(sheet As SheetView, isColumnHeader As Boolean)
            Area = New CellArea(sheet, If(isColumnHeader, AreaKind.ColHead, AreaKind.RowHead))
            Me.IsColumnHeader = isColumnHeader
        End Sub
        Friend Sub New(area As CellArea, isColumnHeader As Boolean)
            Me.Area = area
            Me.IsColumnHeader = isColumnHeader
        End Sub
        Public ReadOnly Property Cells As Cells
            Get
                Return Area.Cells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Area.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return Area.Columns
            End Get
        End Property
        Public ReadOnly Property DefaultStyle As DefaultStyle
            Get
                Return Area.DefaultStyle
            End Get
        End Property
        Public Property RowCount As Integer
            Get
                Return Area.RowCountI
            End Get
            Set(v As Integer)
                Area.SetRowCount(v) : Area.Changed()
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return Area.ColCountI
            End Get
            Set(v As Integer)
                Area.SetColCount(v) : Area.Changed()
            End Set
        End Property
        Public Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Numbers
        Public Property AutoTextIndex As Integer = -1
        Public Property AutoSortIndex As Integer = -1
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
        Public Property ColumnHeaderHeight As Single
        Public Property Height As Single
        Public Property Width As Single
    End Class

    Public Enum HeaderAutoText
        Blank
        Numbers
        Letters
    End Enum

    ''' <summary>Column footer and filter bar: kept for the designers, never shown.</summary>
    Public Class SheetFooter
        Inherits SheetHeader
        Friend Sub New()
            MyBase.New(New CellArea(Nothing, AreaKind.Other), False)
            Visible = False
        End Sub
    End Class

    Public Class SheetView
        Implements IDisposable, ComponentModel.ISupportInitialize
        Friend Area As CellArea
        Friend CH, RH As SheetHeader
        Public ReadOnly Property ColumnHeader As SheetHeader
            Get
                Return CH
            End Get
        End Property
        Public ReadOnly Property RowHeader As SheetHeader
            Get
                Return RH
            End Get
        End Property
        Public ReadOnly Property ColumnFooter As New SheetFooter
        Public ReadOnly Property FilterBar As New SheetFooter
        Public ReadOnly Property SheetCornerStyle As New StyleInfo
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New StyleInfo
        Public ReadOnly Property FilterBarHeaderStyle As New StyleInfo
        Public Property SheetName As String = "Sheet1"
        Public Property Tag As Object
        Public Property SheetCornerHorizontalGridLine As GridLine
        Public Property SheetCornerVerticalGridLine As GridLine
        Public Property FilterBarHeaderHorizontalGridLine As GridLine
        Public Property FilterBarHeaderVerticalGridLine As GridLine
        Public Property ColumnFooterSheetCornerHorizontalGridLine As GridLine
        Public Property ColumnFooterSheetCornerVerticalGridLine As GridLine
        Public Property OperationMode As OperationMode = OperationMode.Normal
        Public Property SelectionPolicy As Model.SelectionPolicy = Model.SelectionPolicy.MultiRange
        Public Property SelectionUnit As Model.SelectionUnit = Model.SelectionUnit.Cell
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property ActiveSkin As SheetSkin
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
        Public Property GrayAreaBackColor As Color = SystemColors.ControlDark
        Public Property SelectionBackColor As Color = Color.FromArgb(80, 51, 153, 255)
        Public Property LockBackColor As Color = Color.Empty
        Public Property LockForeColor As Color = Color.Empty
        Public Property Protect As Boolean = True
        ''' <summary>
        ''' This is never read here. Formulas are evaluated afresh on every read of a value or text,
        ''' whereas the library recalculates automatically only while this is True.
        ''' </summary>
        Public Property AutoCalculation As Boolean = True
        Public Property FrozenRowCount As Integer
        Public Property FrozenColumnCount As Integer
        Public Property Visible As Boolean = True
        Public Property DataAutoSizeColumns As Boolean
        Public Property AutoGenerateColumns As Boolean
        Public Property DataSource As Object
        Public Property PrintInfo As New PrintInfo
        Public Property TabStripBackColor As Color
        Friend Owner As FpSpread
        Friend ActiveR As Integer = -1, ActiveC As Integer = -1
        Friend Sel As New List(Of Model.CellRange)
        Friend TopRow As Integer, LeftCol As Integer

        Public Sub New()
            Area = New CellArea(Me, AreaKind.Data)
            CH = New SheetHeader(Me, True)
            RH = New SheetHeader(Me, False)
            Reset()
        End Sub

        ''' <summary>Back to an empty 0 x 0 sheet with one header row and one header column.</summary>
        Public Sub Reset()
            Area.SetRowCount(0) : Area.SetColCount(0) : Area.Spans.Clear()
            ColumnHeader.Area.SetRowCount(0) : ColumnHeader.Area.SetColCount(0)
            RowHeader.Area.SetRowCount(0) : RowHeader.Area.SetColCount(0)
            ColumnHeader.Area.DefaultRowHeight = 20
            RowHeader.Area.DefaultColWidth = 40
            ColumnHeader.Area.SetRowCount(1)
            RowHeader.Area.SetColCount(1)
            ActiveR = -1 : ActiveC = -1 : Sel.Clear()
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.SheetChanged(Me)
        End Sub

        Public Property RowCount As Integer
            Get
                Return Area.RowCountI
            End Get
            Set(v As Integer)
                Area.SetRowCount(v)
                If ActiveR >= v Then ActiveR = v - 1
                Changed()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return Area.ColCountI
            End Get
            Set(v As Integer)
                Area.SetColCount(v)
                If ActiveC >= v Then ActiveC = v - 1
                Changed()
            End Set
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                Return Area.Cells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Area.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return Area.Columns
            End Get
        End Property
        Public ReadOnly Property DefaultStyle As DefaultStyle
            Get
                Return Area.DefaultStyle
            End Get
        End Property

        Public Sub AddRows(row As Integer, count As Integer)
            Area.InsertRowsI(row, count) : Changed()
        End Sub
        Public Sub RemoveRows(row As Integer, count As Integer)
            Area.RemoveRowsI(row, count)
            If ActiveR >= RowCount Then ActiveR = RowCount - 1
            Changed()
        End Sub
        Public Sub AddColumns(column As Integer, count As Integer)
            Area.InsertColsI(column, count) : Changed()
        End Sub
        Public Sub RemoveColumns(column As Integer, count As Integer)
            Area.RemoveColsI(column, count)
            If ActiveC >= ColumnCount Then ActiveC = ColumnCount - 1
            Changed()
        End Sub

        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Area.Cells(row, column).RowSpan = rowCount
            Area.Cells(row, column).ColumnSpan = columnCount
        End Sub
        Public Sub AddColumnHeaderSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            ColumnHeader.Area.Cells(row, column).RowSpan = rowCount
            ColumnHeader.Area.Cells(row, column).ColumnSpan = columnCount
        End Sub
        Public Sub AddRowHeaderSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            RowHeader.Area.Cells(row, column).RowSpan = rowCount
            RowHeader.Area.Cells(row, column).ColumnSpan = columnCount
        End Sub
        Public Sub ClearSpanCells()
            Area.Spans.Clear() : Changed()
        End Sub
        Public Sub RemoveSpanCell(row As Integer, column As Integer)
            Area.Spans.RemoveAll(Function(s) s.X = column AndAlso s.Y = row) : Changed()
        End Sub

        ''' <summary>Clears values (and formulas) of a block; with dataOnly False also tags, notes and styles.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            If row < 0 Then row = 0 : rowCount = Me.RowCount
            If column < 0 Then column = 0 : columnCount = Me.ColumnCount
            For r = row To Math.Min(row + rowCount, Me.RowCount) - 1
                For c = column To Math.Min(column + columnCount, Me.ColumnCount) - 1
                    Dim d = Area.Peek(r, c)
                    If d Is Nothing Then Continue For
                    If dataOnly Then
                        d.Value = Nothing : d.Formula = Nothing
                    Else
                        Area.Data(r)(c) = Nothing
                    End If
                Next
            Next
            Changed()
        End Sub

        ''' <summary>
        ''' The Sparkline bit of the flag is never tested, so a row holding only a sparkline counts
        ''' as empty here, unlike in the library.
        ''' </summary>
        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            For r = RowCount - 1 To 0 Step -1
                For c = 0 To ColumnCount - 1
                    Dim d = Area.Peek(r, c)
                    If d Is Nothing Then Continue For
                    If (flag And NonEmptyItemFlag.Data) <> 0 AndAlso (d.Value IsNot Nothing OrElse d.Formula IsNot Nothing) Then Return r
                    If (flag And NonEmptyItemFlag.Tag) <> 0 AndAlso d.Tag IsNot Nothing Then Return r
                    If (flag And NonEmptyItemFlag.Style) <> 0 AndAlso Not d.IsStyleEmpty Then Return r
                Next
            Next
            Return -1
        End Function

        ''' <summary>
        ''' The flag is ignored in this stub: only values and formulas count. The library honours
        ''' the flag, so it also finds columns that hold only styles or tags when those bits are
        ''' set.
        ''' </summary>
        Public Function GetLastNonEmptyColumn(flag As NonEmptyItemFlag) As Integer
            For c = ColumnCount - 1 To 0 Step -1
                For r = 0 To RowCount - 1
                    Dim d = Area.Peek(r, c)
                    If d IsNot Nothing AndAlso (d.Value IsNot Nothing OrElse d.Formula IsNot Nothing) Then Return c
                Next
            Next
            Return -1
        End Function

        Public Function GetValue(row As Integer, column As Integer) As Object
            Return Cells(row, column).Value
        End Function
        Public Sub SetValue(row As Integer, column As Integer, value As Object)
            Cells(row, column).Value = value
        End Sub
        Public Function GetText(row As Integer, column As Integer) As String
            Return Cells(row, column).Text
        End Function
        Public Sub SetText(row As Integer, column As Integer, value As String)
            Cells(row, column).Text = value
        End Sub
        Public Function GetTag(row As Integer, column As Integer) As Object
            Return Cells(row, column).Tag
        End Function
        Public Sub SetTag(row As Integer, column As Integer, value As Object)
            Cells(row, column).Tag = value
        End Sub

        ' active cell and selections
        Public Property ActiveRowIndex As Integer
            Get
                Return ActiveR
            End Get
            Set(v As Integer)
                SetActiveCell(v, ActiveC)
            End Set
        End Property
        Public Property ActiveColumnIndex As Integer
            Get
                Return ActiveC
            End Get
            Set(v As Integer)
                SetActiveCell(ActiveR, v)
            End Set
        End Property
        Public ReadOnly Property ActiveCell As Cell
            Get
                If ActiveR < 0 OrElse ActiveC < 0 Then Return Nothing
                Return Cells(ActiveR, ActiveC)
            End Get
        End Property
        Public ReadOnly Property ActiveRow As Row
            Get
                If ActiveR < 0 OrElse ActiveR >= RowCount Then Return Nothing
                Return Rows(ActiveR)
            End Get
        End Property
        Public ReadOnly Property ActiveColumn As Column
            Get
                If ActiveC < 0 OrElse ActiveC >= ColumnCount Then Return Nothing
                Return Columns(ActiveC)
            End Get
        End Property

        Public Sub SetActiveCell(row As Integer, column As Integer)
            SetActiveCell(row, column, True)
        End Sub
        Public Sub SetActiveCell(row As Integer, column As Integer, clearSelection As Boolean)
            ActiveR = Math.Min(row, RowCount - 1) : ActiveC = Math.Min(column, ColumnCount - 1)
            If clearSelection Then
                Sel.Clear()
                If ActiveR >= 0 AndAlso ActiveC >= 0 AndAlso
                        (OperationMode = OperationMode.RowMode OrElse OperationMode = OperationMode.SingleSelect OrElse
                         OperationMode = OperationMode.MultiSelect OrElse OperationMode = OperationMode.ExtendedSelect OrElse
                         SelectionUnit = Model.SelectionUnit.Row) Then
                    Sel.Add(New Model.CellRange(ActiveR, -1, 1, -1))
                End If
            End If
            Changed()
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Sel.Add(New Model.CellRange(row, column, rowCount, columnCount)) : Changed()
        End Sub
        Public Sub ClearSelection()
            Sel.Clear() : Changed()
        End Sub
        Public ReadOnly Property SelectionCount As Integer
            Get
                Return Sel.Count
            End Get
        End Property
        Public Function GetSelection(index As Integer) As Model.CellRange
            If index < 0 OrElse index >= Sel.Count Then Return Nothing
            Return Sel(index)
        End Function
        Public Function GetSelections() As Model.CellRange()
            Return Sel.ToArray()
        End Function
        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            For Each s In Sel
                If (s.Row < 0 OrElse (row >= s.Row AndAlso row < s.Row + s.RowCount)) AndAlso
                   (s.Column < 0 OrElse (column >= s.Column AndAlso column < s.Column + s.ColumnCount)) Then Return True
            Next
            Return False
        End Function

        ' sizes
        Public Sub SetColumnWidth(column As Integer, width As Single)
            Columns(column).Width = width : Changed()
        End Sub
        Public Function GetColumnWidth(column As Integer) As Integer
            Return CInt(Columns(column).Width)
        End Function
        Public Sub SetRowHeight(row As Integer, height As Single)
            Rows(row).Height = height : Changed()
        End Sub
        Public Function GetRowHeight(row As Integer) As Integer
            Return CInt(Rows(row).Height)
        End Function

        ''' <summary>Height that shows every line of the row's text in its column width.</summary>
        Public Function GetPreferredRowHeight(row As Integer) As Single
            Dim h As Single = Area.DefaultRowHeight
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For c = 0 To ColumnCount - 1
                    Dim t = Area.GetText(row, c)
                    If t = "" Then Continue For
                    Dim f = If(Area.EffFont(row, c), If(Owner IsNot Nothing, Owner.Font, Control.DefaultFont))
                    h = Math.Max(h, g.MeasureString(t, f, Math.Max(1, CInt(Columns(c).Width) - 4)).Height + 4)
                Next
            End Using
            Return h
        End Function

        Public Function GetPreferredColumnWidth(column As Integer) As Single
            Dim w As Single = 20
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For r = 0 To RowCount - 1
                    Dim t = Area.GetText(r, column)
                    If t = "" Then Continue For
                    Dim f = If(Area.EffFont(r, column), If(Owner IsNot Nothing, Owner.Font, Control.DefaultFont))
                    w = Math.Max(w, g.MeasureString(t, f).Width + 6)
                Next
            End Using
            Return w
        End Function

        Public Sub SetViewportTopRow(row As Integer)
            TopRow = Math.Max(0, Math.Min(row, RowCount - 1)) : Changed()
        End Sub
        Public Sub SetViewportTopRow(viewportIndex As Integer, row As Integer)
            SetViewportTopRow(row)
        End Sub
        Public Sub SetViewportLeftColumn(column As Integer)
            LeftCol = Math.Max(0, Math.Min(column, ColumnCount - 1)) : Changed()
        End Sub
        Public Sub SetViewportLeftColumn(viewportIndex As Integer, column As Integer)
            SetViewportLeftColumn(column)
        End Sub

        ''' <summary>A deep copy of the sheet (cells, styles, headers, spans).</summary>
        Public Function Clone() As SheetView
            Dim s As SheetView = DirectCast(MemberwiseClone(), SheetView)
            s.Owner = Nothing
            s.Area = Area.CloneFor(s)
            s.CH = New SheetHeader(ColumnHeader.Area.CloneFor(s), True)
            s.RH = New SheetHeader(RowHeader.Area.CloneFor(s), False)
            s.Sel = New List(Of Model.CellRange)(Sel)
            Return s
        End Function

        ''' <summary>Minimal formula support: SUM over A1 ranges and plain cell references.</summary>
        Friend Function EvalFormula(f As String) As Object
            Try
                Return Formula.Evaluate(Me, f)
            Catch
                Return "#VALUE!"
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Overrides Function ToString() As String
            Return SheetName
        End Function
    End Class

    ''' <summary>Designer-only print settings.</summary>
    Public Class PrintInfo
        Public Property Header As String
        Public Property Footer As String
        Public Property Orientation As Integer
        Public Property ShowBorder As Boolean
        Public Property ShowGrid As Boolean
        Public Property ShowColor As Boolean = True
    End Class

    Public Class SheetViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of SheetView)
        Private ReadOnly Owner As FpSpread
        Friend Sub New(owner As FpSpread)
            Me.Owner = owner
        End Sub
        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets : Add(s) : Next
        End Sub
        Public Overloads Function Add() As SheetView
            Dim s As New SheetView With {.SheetName = "Sheet" & (Count + 1)}
            Add(s)
            Return s
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            MyBase.InsertItem(index, item)
            item.Owner = Owner
            Owner.SheetsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner.SheetsChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.SheetsChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As SheetView)
            MyBase.SetItem(index, item)
            item.Owner = Owner
            Owner.SheetsChanged()
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As SheetView
            Get
                Return Me.FirstOrDefault(Function(s) s.SheetName = name)
            End Get
        End Property
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum
    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum
    Public Enum SelectionUnit
        Cell
        Row
        Column
    End Enum
    ''' <summary>A block of cells; Row or Column is -1 for whole columns or whole rows.</summary>
    Public Class CellRange
        Public ReadOnly Row, Column, RowCount, ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    ''' <summary>Whether a print shows the column or row headers.</summary>
    Public Enum PrintHeader
        Inherit
        Show
        Hide
    End Enum
End Namespace
