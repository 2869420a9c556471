' Stand-in for the FarPoint Spread for Windows Forms grid (FarPoint.Win.Spread) with GrapeCity's InputMan text cell type:
' a working grid model, control and cell types written from the calls in src/, not from the vendor's code.
' This file: cell types of the stand-in grid: how a value is shown (Format), how typed text becomes a value (Parse),
' and which editor or click behaviour a cell has.
Namespace FarPoint.Win.Spread.CellType

    Public Interface ICellType
        Function Format(value As Object) As String
        Function Parse(text As String) As Object
    End Interface

    Public MustInherit Class BaseCellType
        Implements ICellType, ICloneable
        Public Property BackgroundImage As Object
        Public Property [ReadOnly] As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property MaxLength As Integer = 255
        Public Property CharacterCasing As CharacterCasing = CharacterCasing.Normal
        Public Property ScrollBars As ScrollBars = ScrollBars.None
        Public Property Name As String

        Public Overridable Function Format(value As Object) As String Implements ICellType.Format
            Return FormatGeneral(value)
        End Function
        Public Overridable Function Parse(text As String) As Object Implements ICellType.Parse
            If String.IsNullOrEmpty(text) Then Return Nothing
            Return text
        End Function
        Public Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function

        Friend Shared Function FormatGeneral(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Boolean Then Return If(CBool(value), "True", "False")
            ' Dates always show as yyyy-MM-dd here, whatever the culture, unlike Spread, which
            ' formats them by the current culture.
            If TypeOf value Is DateTime Then Return CDate(value).ToString("yyyy-MM-dd")
            Return Convert.ToString(value)
        End Function
        ''' <summary>Whether the cell edits through a text box (text, general, number, InputMan text).</summary>
        Friend Overridable ReadOnly Property EditsText As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
        Public Property FormatString As String
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property PasswordChar As Char
        Public Property AcceptsReturn As Boolean
        Public Property AcceptsTab As Boolean
        Public Property [Static] As Boolean
    End Class

    ''' <summary>Numbers: Value is a Double; Text shows it with the decimal places and optional thousands separator.</summary>
    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = 2
        ''' <summary>
        ''' DecimalSeparator is never read: Format and Parse use the invariant culture, so the
        ''' decimal mark is always ".". In Spread, this property sets the mark that is shown and
        ''' accepted.
        ''' </summary>
        Public Property DecimalSeparator As String = "."
        Public Property Separator As String = ","
        Public Property ShowSeparator As Boolean
        Public Property FixedPoint As Boolean = True
        Public Property LeadingZero As Object
        ''' <summary>
        ''' NegativeRed is stored only. Spread paints negative values red when it is set.
        ''' </summary>
        Public Property NegativeRed As Boolean
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property MinimumValue As Double = -99999999999999.0
        Public Property NullDisplay As String = ""

        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return NullDisplay
            Dim d As Double
            If TypeOf value Is String Then
                If Not Double.TryParse(CStr(value).Replace(Separator, ""), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then Return CStr(value)
            Else
                Try
                    d = Convert.ToDouble(value)
                Catch
                    Return FormatGeneral(value)
                End Try
            End If
            ' With ShowSeparator, the group mark is always "," from the invariant culture,
            ' whatever Separator holds. Separator is only stripped from text before parsing, while
            ' Spread also shows it.
            Dim pattern = If(ShowSeparator, "#,##0", "0")
            If DecimalPlaces > 0 Then pattern &= "." & New String(If(FixedPoint, "0"c, "#"c), DecimalPlaces)
            Return d.ToString(pattern, Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As Double
            If Double.TryParse(text.Replace(Separator, ""), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then
                Return Math.Max(MinimumValue, Math.Min(MaximumValue, Math.Round(d, Math.Max(0, Math.Min(15, DecimalPlaces)))))
            End If
            Return Nothing
        End Function
    End Class

    ''' <summary>Check box: Value is a Boolean; a click toggles it and raises ButtonClicked.</summary>
    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property Caption As String = ""
        Public Property TextTrue As String
        Public Property TextFalse As String
        ''' <summary>
        ''' ThreeState is ignored, because IsChecked maps every value to checked or unchecked. In
        ''' Spread, a three-state check box also keeps an indeterminate state.
        ''' </summary>
        Public Property ThreeState As Boolean
        Public Property TextAlign As ButtonTextAlign = ButtonTextAlign.TextRight
        Public ReadOnly Property Picture As New CheckPictures

        ''' <summary>
        ''' Caption, TextTrue and TextFalse are ignored here, and the text is always "True", "False"
        ''' or empty. Spread shows those texts beside the box.
        ''' </summary>
        Public Overrides Function Format(value As Object) As String
            Return If(IsChecked(value), "True", If(value Is Nothing, "", "False"))
        End Function
        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Return IsChecked(text)
        End Function
        Friend Shared Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s = Convert.ToString(value).Trim()
            Return s = "1" OrElse s.Equals("True", StringComparison.OrdinalIgnoreCase)
        End Function
        Friend Overrides ReadOnly Property EditsText As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>Images of a check box by state: 0 unchecked, 1 checked, 2 unchecked pressed, 3 checked pressed.</summary>
    Public Class CheckPictures
        Private ReadOnly P(5) As Image
        Default Public Property Item(index As Integer) As Image
            Get
                Return P(index)
            End Get
            Set(v As Image)
                P(index) = v
            End Set
        End Property
    End Class

    Public Enum ButtonTextAlign
        TextBottomPictureTop
        TextTopPictureBottom
        TextLeftPictureRight
        TextRightPictureLeft
        TextRight = 3
        TextLeft = 2
    End Enum

    ''' <summary>Push button: a click raises ButtonClicked.</summary>
    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String = ""
        Public Property TextDown As String
        Public Property ButtonColor As Color = SystemColors.ButtonFace
        Public Property ButtonColor2 As Color = SystemColors.ButtonFace
        Public Property TwoState As Boolean
        Public Property Picture As Image
        Public Overrides Function Format(value As Object) As String
            Return FormatGeneral(value)
        End Function
        Friend Overrides ReadOnly Property EditsText As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>Drop-down list: edits through a combo box; closing it raises ComboCloseUp.</summary>
    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property ItemData As String()
        Public Property Editable As Boolean
        Public Property EditorValue As EditorValue = EditorValue.String
        Public Property MaxDrop As Integer = 8
        Public Property ListWidth As Integer
        Public Property AutoSearch As Object
        Public Overrides Function Format(value As Object) As String
            If value Is Nothing Then Return ""
            ' EditorValue.ItemData is not handled: such a value falls through to FormatGeneral and
            ' shows as stored. Spread instead shows the item whose ItemData matches.
            If EditorValue = EditorValue.Index AndAlso IsNumeric(value) Then
                Dim i = CInt(value)
                Return If(i >= 0 AndAlso i < Items.Length, Items(i), "")
            End If
            Return FormatGeneral(value)
        End Function
    End Class

    Public Enum EditorValue
        [String]
        Index
        ItemData
    End Enum

    ''' <summary>Filter bar cell (designer only).</summary>
    Public Class FilterBarCellType
        Inherits BaseCellType
        Public Property FormatString As String
    End Class

    ''' <summary>Header and corner renderers (designer only looks).</summary>
    Public Class RendererBase
        Public Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property PictureZoomEffect As Boolean
        Public Property TextRotationAngle As Double
        Public Property ZoomFactor As Single = 1
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property ActiveBackgroundColor As Color
        Public Property NormalBackgroundColor As Color
        Public Property SelectedBackgroundColor As Color
        Public Property GridLineColor As Color
        Public Property BackColor2 As Color
    End Class
    Public Class ColumnHeaderRenderer
        Inherits RendererBase
    End Class
    Public Class RowHeaderRenderer
        Inherits RendererBase
    End Class
    Public Class CornerRenderer
        Inherits RendererBase
    End Class
    Public Class EnhancedColumnHeaderRenderer
        Inherits RendererBase
    End Class
    Public Class EnhancedRowHeaderRenderer
        Inherits RendererBase
    End Class
    Public Class EnhancedCornerRenderer
        Inherits RendererBase
    End Class
End Namespace

Namespace GrapeCity.Win.Spread.InputMan.CellType

    ''' <summary>The InputMan text box cell: edits like a text cell; shortcut keys are kept, F2 "ShortcutClear" empties the editor.</summary>
    Public Class GcTextBoxCellType
        Inherits FarPoint.Win.Spread.CellType.TextCellType
        Public Property ClearCollection As Boolean
        Public ReadOnly Property ShortcutKeys As New List(Of ShortcutDictionaryEntry)
        Public Property AcceptsCrLf As Object
        Public Property AutoComplete As Object
        Public Property DropDown As Object
        Public Property ExitOnLastChar As Boolean
        Public Property HighlightText As Object
        Public Property Ellipsis As Object
        Public Property EllipsisString As String
        Public Property FocusPosition As Object
        Public Property SubMenuEnabled As Boolean
        Public Property ContentAlignment As Object
    End Class

    Public Class ShortcutDictionaryEntry
        Public ReadOnly Property Key As Keys
        Public ReadOnly Property Value As String
        Public Sub New(key As Keys, value As String)
            Me.Key = key : Me.Value = value
        End Sub
    End Class
End Namespace
