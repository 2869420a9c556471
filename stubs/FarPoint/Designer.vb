' Designer-only looks of the stand-in grid: skins, renderers, named styles, borders, grid lines, scroll-bar parts.
' They are plain properties that change nothing in how the grid works or paints.
Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto
        [On]
        Off
        Inherit
    End Enum
    Public Enum RenderStyle
        Normal
        Flat
    End Enum
    Public Enum HorizontalAlignment
        [Default]
        Left
        Center
        Right
    End Enum
    Public Enum VerticalAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum ComplexBorderSideStyle
        None
        ThinLine
        MediumLine
        ThickLine
        DoubleLine
        DottedLine
        DashedLine
        Dotted
        Thin
    End Enum
    Public Class ComplexBorderSide
        Public Property Color As Color
        Public Property Style As ComplexBorderSideStyle
        Public Property Width As Integer
        Public Property Visible As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(style As ComplexBorderSideStyle)
            Me.Style = style
        End Sub
        Public Sub New(visible As Boolean)
            Me.Visible = visible
        End Sub
        Public Sub New(color As Color)
            Me.Color = color : Style = ComplexBorderSideStyle.ThinLine
        End Sub
        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style : Me.Color = color
        End Sub
        Public Sub New(color As Color, width As Integer)
            Me.Color = color : Me.Width = width : Style = ComplexBorderSideStyle.ThinLine
        End Sub
        ''' <summary>
        ''' The DashStyle argument is dropped and Style becomes ThinLine. Spread draws the side with
        ''' the given dash style.
        ''' </summary>
        Public Sub New(color As Color, width As Integer, style As Drawing2D.DashStyle)
            Me.Color = color : Me.Width = width : Style = ComplexBorderSideStyle.ThinLine
        End Sub
    End Class
    Public Class ComplexBorder
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
        Public Sub New()
        End Sub
        Public Sub New(side As ComplexBorderSide)
            Left = side : Top = side : Right = side : Bottom = side
        End Sub
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        ''' <summary>
        ''' The diagonal side and both diagonal flags are dropped. Spread can draw diagonal lines
        ''' across the cell from them.
        ''' </summary>
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide, diagonal As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
        End Sub
    End Class
    Public Class Picture
        Public Property Image As Image
        Public Sub New()
        End Sub
        Public Sub New(image As Image)
            Me.Image = image
        End Sub
        Public Sub New(image As Image, style As RenderStyle)
            Me.Image = image
        End Sub
        ''' <summary>
        ''' Style, back colour, margin and both alignments are dropped, and only the image is kept.
        ''' Spread uses them when drawing the picture.
        ''' </summary>
        Public Sub New(image As Image, style As RenderStyle, backColor As Color, margin As Integer, h As HorizontalAlignment, v As VerticalAlignment)
            Me.Image = image
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum TextTipPolicy
        Off
        Fixed
        Floating
        FixedFocus
        FloatingFocus
    End Enum
    Public Enum TabStripPlacement
        Top
        Bottom
        WithViewport
    End Enum
    Public Enum TabStripPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum TabStripButtonPolicy
        AsNeeded
        Always
        Never
        ShowNearby
        AutoScroll
    End Enum
    Public Enum GridLineType
        None
        Flat
        Raised
        Lowered
    End Enum
    <Flags> Public Enum GridLines
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum
    Public Class GridLine
        Public Property Type As GridLineType
        Public Property Color As Color
        Public Property HighlightColor As Color
        Public Property ShadowColor As Color
        Public Sub New()
        End Sub
        Public Sub New(type As GridLineType)
            Me.Type = type
        End Sub
        Public Sub New(type As GridLineType, color As Color)
            Me.Type = type : Me.Color = color
        End Sub
        Public Sub New(type As GridLineType, color As Color, highlight As Color, shadow As Color)
            Me.Type = type : Me.Color = color : HighlightColor = highlight : ShadowColor = shadow
        End Sub
        ''' <summary>
        ''' The width argument is dropped. Spread draws the grid line with that width.
        ''' </summary>
        Public Sub New(type As GridLineType, color As Color, highlight As Color, shadow As Color, width As Integer)
            Me.New(type, color, highlight, shadow)
        End Sub
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Sub New(name As String, parent As String)
            Me.Name = name : Me.Parent = parent
        End Sub
    End Class
    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
        Public Overloads Sub AddRange(styles As NamedStyle())
            MyBase.AddRange(styles)
        End Sub
    End Class

    Public Class SheetSkin
        Public Property Name As String
        Public Sub New()
        End Sub
        Public Sub New(name As String, ParamArray rest As Object())
            Me.Name = name
        End Sub
        ''' <summary>
        ''' Apply does nothing in this stub, unlike Spread, where applying a SheetSkin sets the
        ''' sheet's colours and styles.
        ''' </summary>
        Public Sub Apply(sheet As SheetView)
        End Sub
    End Class
    Public Class SpreadSkin
        Public Property Name As String
        Public Property DefaultStyle As NamedStyle
        Public Property ColumnHeaderDefaultStyle As NamedStyle
        Public Property RowHeaderDefaultStyle As NamedStyle
        Public Property CornerDefaultStyle As NamedStyle
        Public Property ColumnFooterDefaultStyle As NamedStyle
        Public Property FilterBarDefaultStyle As NamedStyle
        Public Property FilterBarHeaderDefaultStyle As NamedStyle
        Public Property FocusRenderer As Object
        Public Property InterfaceRenderer As Object
        Public Property ScrollBarRenderer As Object
        Public Property SelectionRenderer As Object
        Public Property StatusBarSkin As StatusBarSkin
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Everything passed after the name is dropped. In Spread, those arguments are the colours
        ''' and settings the skin applies.
        ''' </summary>
        Public Sub New(name As String, ParamArray rest As Object())
            Me.Name = name
        End Sub
        ''' <summary>
        ''' Apply does nothing in this stub. In Spread, applying a SpreadSkin restyles the whole
        ''' control.
        ''' </summary>
        Public Sub Apply(spread As FpSpread)
        End Sub
    End Class
    Public Class StatusBarSkin
        Public Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property ZoomButtonHoverColor As Color
        Public Property ZoomSliderColor As Color
        Public Property ZoomSliderHoverColor As Color
        Public Property ZoomSliderTrackColor As Color
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Every argument is dropped, so all colours and the font stay at their defaults.
        ''' </summary>
        Public Sub New(ParamArray rest As Object())
        End Sub
    End Class
    Public Class DefaultSkins
        Public Shared ReadOnly Property [Default] As New SheetSkin("Default")
        Public Shared ReadOnly Property Classic As New SheetSkin("Classic")
        Public Shared ReadOnly Property Colorful1 As New SheetSkin("Colorful1")
        Public Shared ReadOnly Property Colorful2 As New SheetSkin("Colorful2")
        Public Shared ReadOnly Property Colorful3 As New SheetSkin("Colorful3")
        Public Shared ReadOnly Property Colorful4 As New SheetSkin("Colorful4")
        Public Shared ReadOnly Property Colorful5 As New SheetSkin("Colorful5")
        Public Shared ReadOnly Property Colorful6 As New SheetSkin("Colorful6")
        Public Shared ReadOnly Property Colorful7 As New SheetSkin("Colorful7")
        Public Shared ReadOnly Property Professional1 As New SheetSkin("Professional1")
        Public Shared ReadOnly Property Professional2 As New SheetSkin("Professional2")
        Public Shared ReadOnly Property Professional3 As New SheetSkin("Professional3")
        Public Shared ReadOnly Property Professional4 As New SheetSkin("Professional4")
        Public Shared ReadOnly Property Midnight As New SheetSkin("Midnight")
        Public Shared ReadOnly Property Rose As New SheetSkin("Rose")
        Public Shared ReadOnly Property Fashion As New SheetSkin("Fashion")
        Public Shared ReadOnly Property Office2013 As New SheetSkin("Office2013")
    End Class
    Public Class DefaultSpreadSkins
        Public Shared ReadOnly Property [Default] As New SpreadSkin("Default")
        Public Shared ReadOnly Property Classic As New SpreadSkin("Classic")
        Public Shared ReadOnly Property Office2007 As New SpreadSkin("Office2007")
        Public Shared ReadOnly Property Office2013 As New SpreadSkin("Office2013")
        Public Shared ReadOnly Property Office2016White As New SpreadSkin("Office2016White")
        Public Shared ReadOnly Property Office2016Colorful As New SpreadSkin("Office2016Colorful")
        Public Shared ReadOnly Property Office2016Black As New SpreadSkin("Office2016Black")
        Public Shared ReadOnly Property Newspaper As New SpreadSkin("Newspaper")
        Public Shared ReadOnly Property Metallic As New SpreadSkin("Metallic")
        Public Shared ReadOnly Property ArcticSea As New SpreadSkin("ArcticSea")
        Public Shared ReadOnly Property Seashell As New SpreadSkin("Seashell")
    End Class

    Public Class RendererLook
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property ArrowColor As Color
        Public Property BorderColor As Color
        Public Property ButtonBackColor As Color
        Public Property ButtonBorderColor As Color
        Public Property ButtonHoveredBackColor As Color
        Public Property ButtonHoveredBorderColor As Color
        Public Property ButtonSelectedBackColor As Color
        Public Property ButtonSelectedBorderColor As Color
        Public Property ThumbBackColor As Color
        Public Property ThumbBorderColor As Color
        Public Property ThumbHoveredBackColor As Color
        Public Property ThumbHoveredBorderColor As Color
        Public Property ThumbSelectedBackColor As Color
        Public Property ThumbSelectedBorderColor As Color
        Public Property TrackBarBackColor As Color
        Public Property TrackBarSelectedBackColor As Color
        Public Property ArrowHoveredColor As Color
        Public Property ArrowSelectedColor As Color
        Public Property ButtonHoveredForeColor As Color
        Public Property ButtonSelectedForeColor As Color
        Public Property Color As Color
        Public Property Thickness As Integer
        Public Property LeftColor As Color
        Public Property TopColor As Color
        Public Property RightColor As Color
        Public Property BottomColor As Color
        Public Property ScrollBoxColor As Color
        Public Property ScrollBoxBorderColor As Color
        Public Property TrackColor As Color
        Public Property ButtonColor As Color
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property ButtonBackgroundColor As Color
        Public Property ButtonHoveredBackgroundColor As Color
        Public Property ButtonSelectedBackgroundColor As Color
        Public Property TrackBarBackgroundColor As Color
        Public Property TrackBarSelectedBackgroundColor As Color
        Public Property ActiveForeColor As Color
        Public Property ArrowColorEnabled As Color
        Public Property ButtonActiveColor As Color
        Public Property SplitBarBackgroundColor As Color
    End Class
    Public Class FlatScrollBarRenderer
        Inherits RendererLook
    End Class
    Public Class EnhancedScrollBarRenderer
        Inherits RendererLook
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The colours passed in are dropped, and every colour property stays empty.
        ''' </summary>
        Public Sub New(ParamArray colors As Color())
        End Sub
    End Class
    Public Class DefaultScrollBarRenderer
        Inherits RendererLook
    End Class
    Public Class FlatFocusIndicatorRenderer
        Inherits RendererLook
        Public Sub New()
        End Sub
        Public Sub New(thickness As Integer)
            Me.Thickness = thickness
        End Sub
    End Class
    Public Class EnhancedFocusIndicatorRenderer
        Inherits RendererLook
        Public Sub New()
        End Sub
        Public Sub New(thickness As Integer)
            Me.Thickness = thickness
        End Sub
    End Class
    Public Class DefaultFocusIndicatorRenderer
        Inherits RendererLook
    End Class
    Public Class DefaultSelectionRenderer
        Inherits RendererLook
    End Class
    Public Class FlatInterfaceRenderer
        Inherits RendererLook
    End Class

    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Names As String
        Public Sub New(names As String)
            Me.Names = names
        End Sub
    End Class
    ''' <summary>Scroll-bar settings the designers set (looks only).</summary>
    Public Class ScrollBarInfo
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String
        Public Property Renderer As Object
        Public Property TabIndex As Integer
    End Class
    Public Class TabStripInfo
        Public Property ButtonPolicy As TabStripButtonPolicy
        Public Property DefaultSheetTab As New SheetTabInfo
        Public Property ActiveSheetTab As New SheetTabInfo
        Public Property BackColor As Color
    End Class
    Public Class SheetTabInfo
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Size As Integer
    End Class
End Namespace
