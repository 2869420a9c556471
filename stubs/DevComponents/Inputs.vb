' Stand-in for DevComponents DotNetBar: text box, combo box, check box, switch, progress bar and list
' box. Written from the calls in src/, not from the vendor's code.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Settings of a button built into an input control (visible, caption, enabled).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class InputButtonSettings
        Private _visible As Boolean
        Private _text As String = ""
        Private _enabled As Boolean = True

        Friend Event Changed As EventHandler

        ''' <summary>
        ''' Symbol, SymbolSet, Shortcut and Image are only stored: they raise no Changed and neither
        ''' edge button draws or handles them in this stub. In DotNetBar the input's button shows
        ''' the given symbol or image.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolSet As eSymbolSet
        Public Property Shortcut As eShortcut
        Public Property Image As Image

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A small button inside an input; it paints its Caption without the usual text margins.</summary>
    Friend Class EdgeButton
        Inherits Button

        Private _caption As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(v As String)
                _caption = If(v, "")
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, _caption, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
        End Sub
    End Class

    ''' <summary>
    ''' A text box with a watermark (grey hint while empty) and an optional custom button at the
    ''' right edge that raises ButtonCustomClick.
    ''' </summary>
    Public Class TextBoxX
        Inherits TextBox

        Private ReadOnly _customButton As New EdgeButton With {.Visible = False, .Dock = DockStyle.Right, .Width = 20,
            .Caption = "…", .TabStop = False, .Cursor = Cursors.Default}
        Private _watermarkText As String = ""

        Public Sub New()
            ButtonCustom = New InputButtonSettings()
            AddHandler ButtonCustom.Changed, AddressOf UpdateCustomButton
            AddHandler _customButton.Click, Sub() OnButtonCustomClick(EventArgs.Empty)
            Controls.Add(_customButton)
        End Sub

        Public Event ButtonCustomClick As EventHandler

        ''' <summary>
        ''' Border and DisabledBackColor are kept as values only. This stub never paints the border
        ''' style and never swaps the back colour while disabled, both of which DotNetBar's TextBoxX
        ''' does.
        ''' </summary>
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As InputButtonSettings
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkBehavior As eWatermarkBehavior
        Public Property WatermarkColor As Color = SystemColors.GrayText

        Public Property WatermarkText As String
            Get
                Return _watermarkText
            End Get
            Set(value As String)
                _watermarkText = If(value, "")
                Invalidate()
            End Set
        End Property

        Protected Overridable Sub OnButtonCustomClick(e As EventArgs)
            RaiseEvent ButtonCustomClick(Me, e)
        End Sub

        Private Sub UpdateCustomButton(sender As Object, e As EventArgs)
            _customButton.Visible = ButtonCustom.Visible
            _customButton.Enabled = ButtonCustom.Enabled
            If ButtonCustom.Text <> "" Then _customButton.Caption = ButtonCustom.Text
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If PreventEnterBeep AndAlso e.KeyChar = ControlChars.Cr AndAlso Not Multiline Then e.Handled = True
        End Sub

        Private ReadOnly Property ShowsWatermark As Boolean
            Get
                If _watermarkText = "" OrElse TextLength > 0 Then Return False
                Return WatermarkBehavior = eWatermarkBehavior.HideNonEmpty OrElse Not Focused
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _watermarkText <> "" Then Invalidate()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If _watermarkText <> "" Then Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            If _watermarkText <> "" Then Invalidate()
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            Const WM_PAINT As Integer = &HF
            If m.Msg = WM_PAINT AndAlso ShowsWatermark AndAlso IsHandleCreated Then
                Using g = CreateGraphics()
                    TextRenderer.DrawText(g, _watermarkText, Font, New Rectangle(1, 1, ClientSize.Width - 2, ClientSize.Height - 2),
                                          WatermarkColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>A combo box; DrawMode and ItemHeight are kept as designer values, the list draws as usual.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle
        Public Property WatermarkText As String = ""

        ''' <summary>
        ''' This shadows the base DrawMode rather than setting it, so the real list stays Normal and
        ''' DrawItem handlers never run. In DotNetBar's ComboBoxEx, an owner-draw mode raises
        ''' DrawItem.
        ''' </summary>
        <Browsable(False)>
        Public Shadows Property DrawMode As DrawMode = DrawMode.Normal
    End Class

    ''' <summary>A check box; CheckValue reads and writes the state as CheckValueChecked / CheckValueUnchecked.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property CheckValueChecked As Object = "Y"
        Public Property CheckValueUnchecked As Object = "N"

        Public Property CheckValue As Object
            Get
                Return If(Checked, CheckValueChecked, CheckValueUnchecked)
            End Get
            Set(value As Object)
                Checked = Object.Equals(value, CheckValueChecked) OrElse
                          (value IsNot Nothing AndAlso CheckValueChecked IsNot Nothing AndAlso value.ToString() = CheckValueChecked.ToString())
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>An on/off switch: a push-like check box showing OnText or OffText; Value is the state.</summary>
    Public Class SwitchButton
        Inherits CheckBox

        Private _onText As String = "ON"
        Private _offText As String = "OFF"

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            UpdateLook()
        End Sub

        Public Event ValueChanged As EventHandler

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' SwitchWidth is stored but never read, because this stub is a push-style check box
        ''' showing OnText or OffText. DotNetBar draws a sliding switch part whose width this sets.
        ''' </summary>
        Public Property SwitchWidth As Integer
        Private _onBackColor As Color = Color.Empty
        Private _offBackColor As Color = Color.Empty
        Private _onTextColor As Color = Color.Empty
        Private _offTextColor As Color = Color.Empty

        Public Property OnBackColor As Color
            Get
                Return _onBackColor
            End Get
            Set(v As Color)
                _onBackColor = v
                UpdateLook()
            End Set
        End Property

        Public Property OffBackColor As Color
            Get
                Return _offBackColor
            End Get
            Set(v As Color)
                _offBackColor = v
                UpdateLook()
            End Set
        End Property

        Public Property OnTextColor As Color
            Get
                Return _onTextColor
            End Get
            Set(v As Color)
                _onTextColor = v
                UpdateLook()
            End Set
        End Property

        Public Property OffTextColor As Color
            Get
                Return _offTextColor
            End Get
            Set(v As Color)
                _offTextColor = v
                UpdateLook()
            End Set
        End Property
        Public Property OnValue As Object = "Y"
        Public Property OffValue As Object = "N"

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(v As Boolean)
                Checked = v
            End Set
        End Property

        Public Property ValueObject As Object
            Get
                Return If(Checked, OnValue, OffValue)
            End Get
            Set(v As Object)
                Checked = v IsNot Nothing AndAlso OnValue IsNot Nothing AndAlso v.ToString() = OnValue.ToString()
            End Set
        End Property

        Public Property OnText As String
            Get
                Return _onText
            End Get
            Set(v As String)
                _onText = v
                UpdateLook()
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _offText
            End Get
            Set(v As String)
                _offText = v
                UpdateLook()
            End Set
        End Property

        Private Sub UpdateLook()
            Text = If(Checked, _onText, _offText)
            Dim back = If(Checked, OnBackColor, OffBackColor)
            If Not back.IsEmpty Then BackColor = back
            Dim fore = If(Checked, OnTextColor, OffTextColor)
            If Not fore.IsEmpty Then ForeColor = fore
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            UpdateLook()
            MyBase.OnCheckedChanged(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A progress bar that paints its Text over the bar when TextVisible.</summary>
    Public Class ProgressBarX
        Inherits ProgressBar

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Shadows Property Style As eDotNetBarStyle
        Public Property TextVisible As Boolean

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(v As String)
                MyBase.Text = v
                Invalidate()
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(v As Integer)
                ' Values past the ends are held at them (the report loops run one pass past 100%).
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, v))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r = ClientRectangle
            e.Graphics.FillRectangle(SystemBrushes.Window, r)
            Dim span = Math.Max(1, Maximum - Minimum)
            Dim w = CInt(Math.Round((r.Width - 2) * (Value - Minimum) / span))
            If w > 0 Then e.Graphics.FillRectangle(Brushes.LightGreen, 1, 1, w, r.Height - 2)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, r.Width - 1, r.Height - 1)
            If TextVisible AndAlso Not String.IsNullOrEmpty(Text) Then
                TextRenderer.DrawText(e.Graphics, Text, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar

    ''' <summary>A list box that raises ItemClick when an item is clicked (or chosen with Enter).</summary>
    Public Class ListBoxAdv
        Inherits ListBox
        Implements ISupportInitialize

        Public Event ItemClick As EventHandler

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String = ""
        Public Property AutoScroll As Boolean

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim i = IndexFromPoint(e.Location)
            If i >= 0 Then
                SelectedIndex = i
                RaiseEvent ItemClick(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso SelectedIndex >= 0 Then RaiseEvent ItemClick(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
