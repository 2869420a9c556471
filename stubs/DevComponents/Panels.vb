' Stand-in for DevComponents DotNetBar: the form, panels, labels, buttons and splitter. Written from
' the calls in src/, not from the vendor's code.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>The form every screen inherits: a plain Form.</summary>
    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' EnableGlass is only stored and the form keeps the standard window frame, whereas
        ''' DotNetBar's OfficeForm uses it to turn desktop glass on or off.
        ''' </summary>
        Public Property EnableGlass As Boolean
    End Class

    ''' <summary>A panel that paints its Text (used for progress captions).</summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public ReadOnly Property Style As New ItemStyle
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property DisabledBackColor As Color = Color.Empty

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Exit Sub
            ' Of Style only the two alignments are used, and the brush takes the control's own
            ' ForeColor, so Style.ForeColor, the back colours and the border have no effect here,
            ' unlike DotNetBar's PanelEx, which paints them.
            Using sf As New StringFormat() With {.Alignment = Style.Alignment, .LineAlignment = Style.LineAlignment},
                  br As New SolidBrush(ForeColor)
                e.Graphics.DrawString(Text, Font, br, New RectangleF(0, 0, ClientSize.Width, ClientSize.Height), sf)
            End Using
        End Sub
    End Class

    ''' <summary>A panel with a title bar that shows TitleText; the content sits below the title.</summary>
    Public Class ExpandablePanel
        Inherits Panel

        Private Const TitleHeight As Integer = 26
        Private _titleText As String = ""
        Private _expanded As Boolean = True
        Private _expandedHeight As Integer

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            Padding = New Padding(0, TitleHeight, 0, 0)
        End Sub

        Public ReadOnly Property Style As New ItemStyle
        Public ReadOnly Property TitleStyle As New ItemStyle
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property ExpandButtonVisible As Boolean = True
        Public Property HideControlsWhenCollapsed As Boolean

        Public Event ExpandedChanged As EventHandler

        Public Property TitleText As String
            Get
                Return _titleText
            End Get
            Set(value As String)
                _titleText = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>Collapsing shrinks the panel to its title bar; expanding gives the height back.</summary>
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If _expanded = value Then Exit Property
                _expanded = value
                If value Then
                    Height = _expandedHeight
                Else
                    _expandedHeight = Height
                    Height = TitleHeight
                End If
                For Each c As Control In Controls
                    If HideControlsWhenCollapsed Then c.Visible = value
                Next
                Invalidate()
                RaiseEvent ExpandedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private ReadOnly Property ExpandButtonRect As Rectangle
            Get
                Return New Rectangle(ClientSize.Width - TitleHeight, 0, TitleHeight, TitleHeight)
            End Get
        End Property

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If ExpandButtonVisible AndAlso ExpandButtonRect.Contains(e.Location) Then Expanded = Not Expanded
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim title As New Rectangle(0, 0, ClientSize.Width, TitleHeight)
            ' Only the fixed colour of TitleStyle.BackColor1 counts here: a title given just a
            ' ColorSchemePart, or a gradient through BackColor2, gets the system inactive caption
            ' colour, whereas DotNetBar takes scheme parts from its active colour scheme.
            Dim back = If(TitleStyle.BackColor1.Color.IsEmpty, SystemColors.InactiveCaption, TitleStyle.BackColor1.Color)
            Using br As New SolidBrush(back)
                e.Graphics.FillRectangle(br, title)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            Dim f = If(TitleStyle.Font, New Font(Font, FontStyle.Bold))
            Using sf As New StringFormat() With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}
                e.Graphics.DrawString(TitleText, f, SystemBrushes.ControlText, title, sf)
            End Using
            If ExpandButtonVisible Then
                Dim r = ExpandButtonRect
                Dim cx = r.X + r.Width \ 2, cy = r.Y + r.Height \ 2
                Dim pts = If(_expanded,
                    {New Point(cx - 5, cy + 2), New Point(cx + 5, cy + 2), New Point(cx, cy - 3)},
                    {New Point(cx - 5, cy - 2), New Point(cx + 5, cy - 2), New Point(cx, cy + 3)})
                e.Graphics.FillPolygon(SystemBrushes.ControlText, pts)
            End If
        End Sub
    End Class

    ''' <summary>A splitter; the expand colours are designer looks.</summary>
    Public Class ExpandableSplitter
        Inherits Splitter
        ''' <summary>
        ''' Expandable is only stored: this splitter draws no expand button and never collapses
        ''' anything, unlike DotNetBar's ExpandableSplitter, which collapses its expandable control
        ''' when its button is clicked.
        ''' </summary>
        Public Property Expandable As Boolean = True
        Public Property Style As eSplitterStyle
        Public Property BackColor2 As Color
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property ExpandFillColor As Color
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color
        Public Property HotBackColor2 As Color
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color
        Public Property HotGripLightColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>A label; TextAlignment places the text left, centre or right, vertically centred.</summary>
    Public Class LabelX
        Inherits Label

        Private _textAlignment As StringAlignment = StringAlignment.Near

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property WordWrap As Boolean

        Public Property TextAlignment As StringAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As StringAlignment)
                _textAlignment = value
                TextAlign = If(value = StringAlignment.Center, ContentAlignment.MiddleCenter,
                               If(value = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A push button. With SubItems it is a split button: a click on the arrow part at the right
    ''' drops the SubItems down as a menu, a click elsewhere raises Click.
    ''' </summary>
    Public Class ButtonX
        Inherits Button

        Private Const ArrowWidth As Integer = 16
        Private _arrowDown As Boolean

        Public Sub New()
            SubItems = New SubItemsCollection(Nothing)
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Shape As Object
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color = Color.Empty
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolSize As Single
        Public Property ItemAlignment As eItemAlignment
        Public Property ButtonStyle As eButtonStyle
        Public Property AutoExpandOnClick As Boolean

        Private ReadOnly Property HasDropDown As Boolean
            Get
                Return SubItems.Any(Function(i) i IsNot Nothing AndAlso i.Visible)
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _arrowDown = HasDropDown AndAlso e.Button = MouseButtons.Left AndAlso e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If HasDropDown AndAlso (_arrowDown OrElse AutoExpandOnClick) Then
                _arrowDown = False
                ShowDropDown()
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If HasDropDown AndAlso e.Alt AndAlso e.KeyCode = Keys.Down Then
                ShowDropDown()
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>Drops the SubItems down below the button.</summary>
        Public Sub ShowDropDown()
            ItemMenu.Build(SubItems).Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not HasDropDown Then Exit Sub
            Dim x = Width - ArrowWidth
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 5)
            Dim cx = x + ArrowWidth \ 2, cy = Height \ 2
            e.Graphics.FillPolygon(SystemBrushes.ControlText, {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A titled group: a panel with a border, its Text on a title line, the content below.</summary>
    Public Class GroupPanel
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            UpdatePadding()
        End Sub

        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property DisabledBackColor As Color = Color.Empty

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(v As String)
                MyBase.Text = v
                UpdatePadding()
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property TitleHeight As Integer
            Get
                Return If(String.IsNullOrEmpty(Text), 2, Font.Height + 6)
            End Get
        End Property

        Private Sub UpdatePadding()
            Padding = New Padding(2, TitleHeight, 2, 2)
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            UpdatePadding()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            If String.IsNullOrEmpty(Text) Then Exit Sub
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(4, 0, ClientSize.Width - 8, TitleHeight), ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
