' Event arguments and the small formula evaluator of the stand-in grid.
Namespace FarPoint.Win.Spread
    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As Object
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean
        Public Sub New(view As Object, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.View = view : Me.Row = row : Me.Column = column : Me.X = x : Me.Y = y
            Me.Button = button : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As Object
        Public ReadOnly Property EditingControl As Control
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(view As Object, editingControl As Control, row As Integer, column As Integer)
            Me.View = view : Me.EditingControl = editingControl : Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class DialogKeyEventArgs
        Inherits EventArgs
        Public ReadOnly Property KeyData As Keys
        Public ReadOnly Property KeyCode As Keys
            Get
                Return KeyData And Keys.KeyCode
            End Get
        End Property
        Public ReadOnly Property Modifiers As Keys
            Get
                Return KeyData And Keys.Modifiers
            End Get
        End Property
        Public Property Handled As Boolean
        Public Sub New(keyData As Keys)
            Me.KeyData = keyData
        End Sub
        Public Sub New(keyData As Keys, isInputKey As Boolean)
            Me.KeyData = keyData
        End Sub
    End Class

    Public Class SheetTabClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetTabIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(index As Integer)
            SheetTabIndex = index
        End Sub
    End Class

    Public Class TextTipFetchEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As Object
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property ShowTip As Boolean
        Public Property TipText As String = ""
        Public Property TipWidth As Integer
        Public Property TipFont As Font
        Public Property WrapText As Boolean
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Sub New(view As Object, row As Integer, column As Integer, columnHeader As Boolean, rowHeader As Boolean)
            Me.View = view : Me.Row = row : Me.Column = column : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class EditModeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As Object
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(view As Object, row As Integer, column As Integer)
            Me.View = view : Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class LeftChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldLeft As Integer
        Public ReadOnly Property NewLeft As Integer
        Public Sub New(oldLeft As Integer, newLeft As Integer)
            Me.OldLeft = oldLeft : Me.NewLeft = newLeft
        End Sub
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer
        Public Sub New(oldTop As Integer, newTop As Integer)
            Me.OldTop = oldTop : Me.NewTop = newTop
        End Sub
    End Class

    Public Class ColumnWidthChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As Integer
        Public Sub New(column As Integer)
            Me.Column = column
        End Sub
    End Class

    ''' <summary>SUM(...) over A1 references, ranges and numbers; a plain reference or number.</summary>
    Friend Module Formula
        ''' <summary>
        ''' Only three forms are understood: SUM of comma-separated parts, a lone A1 reference or
        ''' range, or a number. The library's calculation engine also accepts operators and its many
        ''' other functions. Here those other forms reach Cell, which throws a FormatException, and
        ''' SheetView.EvalFormula turns that into "#VALUE!".
        ''' </summary>
        Function Evaluate(sheet As SheetView, f As String) As Object
            f = f.Trim().TrimStart("="c).Trim()
            Dim m = Text.RegularExpressions.Regex.Match(f, "^SUM\((.*)\)$", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If m.Success Then
                Dim total As Double = 0
                For Each part In m.Groups(1).Value.Split(","c)
                    total += SumRef(sheet, part.Trim())
                Next
                Return total
            End If
            Return SumRef(sheet, f)
        End Function

        Private Function SumRef(sheet As SheetView, p As String) As Double
            If p = "" Then Return 0
            Dim d As Double
            If Double.TryParse(p, d) Then Return d
            Dim ends = p.Split(":"c)
            Dim a = Cell(ends(0)), b = Cell(ends(ends.Length - 1))
            Dim total As Double = 0
            For r = Math.Min(a.Y, b.Y) To Math.Max(a.Y, b.Y)
                For c = Math.Min(a.X, b.X) To Math.Max(a.X, b.X)
                    Dim data = sheet.Area.Peek(r, c)
                    If data Is Nothing Then Continue For
                    Dim v = If(data.Formula IsNot Nothing, Evaluate(sheet, data.Formula), data.Value)
                    If v IsNot Nothing AndAlso IsNumeric(v) Then total += CDbl(v)
                Next
            Next
            Return total
        End Function

        Private Function Cell(s As String) As Point
            Dim m = Text.RegularExpressions.Regex.Match(s.Replace("$", "").ToUpperInvariant(), "^([A-Z]+)(\d+)$")
            If Not m.Success Then Throw New FormatException(s)
            Dim col = 0
            For Each ch In m.Groups(1).Value
                col = col * 26 + (AscW(ch) - 64)
            Next
            Return New Point(col - 1, CInt(m.Groups(2).Value) - 1)
        End Function
    End Module
End Namespace
