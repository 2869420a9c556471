' Stand-in for DevComponents DotNetBar and DevComponents Editors (commercial WinForms control
' libraries that no package registry serves): written from the calls in src/, not from the vendor's
' code. The controls derive from the Windows Forms controls that Mono has. Colour schemes, corner
' types, symbols and styles are plain properties that change nothing.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        OfficeXP = 0
        Office2003 = 1
        VS2005 = 2
        Office2007 = 3
        StyleManagerControlled = 5
        Office2010 = 6
    End Enum

    Public Enum eButtonColor
        Office2007WithBackground = 0
        OrangeWithBackground = 1
        BlueWithBackground = 2
    End Enum

    Public Enum eButtonStyle
        [Default] = 0
        TextOnlyAlways = 1
        ImageAndText = 2
    End Enum

    Public Enum eColorSchemePart
        None = 0
        BarBackground
        BarBackground2
        BarDockedBackground
        BarDockedBackground2
        BarDockedBorder
        ExplorerBarBackground
        ExplorerBarBackground2
        ItemCheckedBackground
        ItemPressedBackground
        ItemPressedBackground2
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        [Default] = 0
        Square = 1
        Rounded = 2
    End Enum

    Public Enum eBorderType
        None = 0
        SingleLine = 1
        RaisedInner = 2
    End Enum

    Public Enum eStyleBorderType
        None = 0
        Solid = 1
    End Enum

    Public Enum eStyleTextAlignment
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum eSymbolSet
        Awesome = 0
        Material = 1
    End Enum

    Public Enum eWatermarkBehavior
        HideOnFocus = 0
        HideNonEmpty = 1
    End Enum

    Public Enum eHotTrackingStyle
        [Default] = 0
        Color = 1
    End Enum

    Public Enum eItemAlignment
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum eLayoutType
        Toolbar = 0
        DockContainer = 1
    End Enum

    Public Enum eOrientation
        Horizontal = 0
        Vertical = 1
    End Enum

    Public Enum eDockSide
        None = 0
        Left = 1
        Right = 2
        Top = 3
        Bottom = 4
        Document = 5
    End Enum

    Public Enum eSplitterStyle
        [Default] = 0
        Office2007 = 1
        Office2010 = 2
    End Enum

    Public Enum eExplorerBarStockStyle
        SystemColors = 0
    End Enum

    Public Enum eSuperTabStyle
        Office2007Document = 0
    End Enum

    Public Enum eShortcut
        None = 0
        F1
        CtrlA
        CtrlC
        CtrlV
        CtrlX
        CtrlY
        CtrlZ
        Del
        Ins
        AltDown
        AltDownArrow
    End Enum

    ''' <summary>A colour as the designers give it: a fixed colour or a part of the colour scheme.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        ''' <summary>
        ''' No stub here turns ColorSchemePart into a colour, and where a stub paints from a ColorEx
        ''' it reads Color alone, whereas DotNetBar looks the part up in the active colour scheme.
        ''' </summary>
        Public Property ColorSchemePart As eColorSchemePart = eColorSchemePart.None
    End Class

    ''' <summary>Look of a panel (PanelEx, ExpandablePanel and its title).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Center
        Public Property LineAlignment As StringAlignment = StringAlignment.Center
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType = eBorderType.None
        Public Property GradientAngle As Integer
        Public Property Font As Font
    End Class

    ''' <summary>Look of an element (backgrounds, borders, group titles).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property CornerTypeTopLeft As eCornerType
        Public Property CornerTypeTopRight As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopColor As Color = Color.Empty
        Public Property BorderBottomColor As Color = Color.Empty
        Public Property BorderLeftColor As Color = Color.Empty
        Public Property BorderRightColor As Color = Color.Empty
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property TextColor As Color = Color.Empty
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
    End Class

    ''' <summary>Shape of a button (designer look only).</summary>
    Public Class RoundRectangleShapeDescriptor
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Rendering
    ''' <summary>Renderers are not modelled; the namespace exists for the Imports in src/.</summary>
    Public Module RenderingNamespace
    End Module
End Namespace

Namespace DevComponents.Editors

    Public Enum eHorizontalAlignment
        Left = 0
        Center = 1
        Right = 2
    End Enum

    Public Enum eDateTimePickerFormat
        [Short] = 0
        [Long] = 1
        Custom = 2
    End Enum

    ''' <summary>An entry of a ComboBoxEx; the list shows its Text.</summary>
    Public Class ComboItem
        Public Property Text As String = ""
        Public Property Value As Object
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
