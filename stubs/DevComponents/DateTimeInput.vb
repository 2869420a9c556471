' Stand-in for DevComponents Editors: the date input. Written from the calls in src/, not from the
' vendor's code.
Imports System.ComponentModel
Imports System.Globalization
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>Designer settings of the drop-down calendar (looks only).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class MonthCalendarSettings
        ''' <summary>
        ''' This stub only stores these settings and never applies them to its MonthCalendar, so the
        ''' drop-down shows no Today or Clear button and always one month. In DotNetBar they style
        ''' and lay out the popup calendar.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ''' <summary>
    ''' A date input: a text box showing Value in Format, a drop-down calendar and an optional custom
    ''' button that raises ButtonCustomClick. Value is a Date; Nothing (Date.MinValue) is the empty
    ''' state, shown as an empty Text. Format Short shows yyyy-MM-dd, Long the culture's long date,
    ''' Custom the CustomFormat. Typed text (yyyy-MM-dd, yyyyMMdd or any date the culture reads) is
    ''' taken on Enter or on leaving the box; Up/Down step one day, Alt+Down opens the calendar.
    ''' </summary>
    Public Class DateTimeInput
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _box As New TextBox With {.BorderStyle = BorderStyle.None, .Dock = DockStyle.Fill}
        Private ReadOnly _customButton As New EdgeButton With {.Dock = DockStyle.Right, .Visible = False, .TabStop = False,
            .Caption = "…", .Width = 22}
        Private ReadOnly _dropButton As New EdgeButton With {.Dock = DockStyle.Right, .Visible = False, .TabStop = False,
            .Caption = "▼", .Width = 18}
        Private ReadOnly _calendar As New MonthCalendar With {.MaxSelectionCount = 1}
        Private _popup As ToolStripDropDown
        Private _value As Date = Date.MinValue
        Private _format As eDateTimePickerFormat = eDateTimePickerFormat.Short
        Private _customFormat As String = ""
        Private _align As eHorizontalAlignment = eHorizontalAlignment.Left

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            BackColor = SystemColors.Window
            Padding = New Padding(2, 3, 0, 0)
            Controls.Add(_box)
            Controls.Add(_customButton)
            Controls.Add(_dropButton)
            ButtonCustom = New InputButtonSettings()
            ButtonDropDown = New InputButtonSettings()
            AddHandler ButtonCustom.Changed, AddressOf UpdateButtons
            AddHandler ButtonDropDown.Changed, AddressOf UpdateButtons
            AddHandler _customButton.Click, Sub() OnButtonCustomClick(EventArgs.Empty)
            AddHandler _dropButton.Click, Sub() IsPopupCalendarOpen = True
            AddHandler _box.Leave, Sub() Commit()
            AddHandler _box.KeyDown, AddressOf Box_KeyDown
            AddHandler _calendar.DateSelected, AddressOf Calendar_DateSelected
        End Sub

        Public Event ValueChanged As EventHandler
        Public Event ButtonCustomClick As EventHandler

        Public ReadOnly Property ButtonCustom As InputButtonSettings
        Public ReadOnly Property ButtonDropDown As InputButtonSettings
        ''' <summary>
        ''' This style is stored but never painted here, because this stub draws a fixed single
        ''' border on a window-coloured background. DotNetBar draws the input's border and
        ''' background from this style.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        Public Property Style As eDotNetBarStyle
        Public Property AllowEmptyState As Boolean = True

        ''' <summary>The date; Nothing (Date.MinValue) empties the input.</summary>
        Public Property Value As Date
            Get
                Return _value
            End Get
            Set(v As Date)
                If v = _value Then
                    ShowValue()
                    Exit Property
                End If
                _value = v
                ShowValue()
                OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The value as an object: Nothing when empty.</summary>
        Public Property ValueObject As Object
            Get
                Return If(IsEmpty, Nothing, CType(_value, Object))
            End Get
            Set(v As Object)
                Value = If(v Is Nothing OrElse TypeOf v Is DBNull, Date.MinValue, CDate(v))
            End Set
        End Property

        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _value = Date.MinValue
            End Get
        End Property

        Public Property Format As eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(v As eDateTimePickerFormat)
                _format = v
                ShowValue()
            End Set
        End Property

        Public Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(v As String)
                _customFormat = If(v, "")
                ShowValue()
            End Set
        End Property

        Private ReadOnly Property DisplayFormat As String
            Get
                Select Case _format
                    Case eDateTimePickerFormat.Long
                        Return CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern
                    Case eDateTimePickerFormat.Custom
                        If _customFormat <> "" Then Return _customFormat
                End Select
                ' Short, and a Custom format with an empty CustomFormat, both fall back to
                ' yyyy-MM-dd here, whatever the culture. In DotNetBar, as in the WinForms
                ' DateTimePicker, Short follows the culture's short date pattern.
                Return "yyyy-MM-dd"
            End Get
        End Property

        ''' <summary>The value as shown; empty when the input is empty. Setting it reads a date.</summary>
        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return If(IsEmpty, "", _value.ToString(DisplayFormat))
            End Get
            Set(v As String)
                Dim d As Date
                If String.IsNullOrWhiteSpace(v) Then
                    Value = Date.MinValue
                ElseIf TryRead(v, d) Then
                    Value = d
                End If
            End Set
        End Property

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return _align
            End Get
            Set(v As eHorizontalAlignment)
                _align = v
                _box.TextAlign = If(v = eHorizontalAlignment.Center, HorizontalAlignment.Center,
                                    If(v = eHorizontalAlignment.Right, HorizontalAlignment.Right, HorizontalAlignment.Left))
            End Set
        End Property

        Public Property IsInputReadOnly As Boolean
            Get
                Return _box.ReadOnly
            End Get
            Set(v As Boolean)
                _box.ReadOnly = v
                _box.BackColor = SystemColors.Window
            End Set
        End Property

        ''' <summary>Opens or closes the drop-down calendar.</summary>
        Public Property IsPopupCalendarOpen As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.Visible
            End Get
            Set(v As Boolean)
                If v = IsPopupCalendarOpen Then Exit Property
                If Not v Then
                    _popup.Close()
                    Exit Property
                End If
                If Not IsHandleCreated OrElse Not ButtonDropDown.Enabled OrElse _box.ReadOnly Then Exit Property
                If _popup Is Nothing Then
                    _popup = New ToolStripDropDown With {.Padding = Padding.Empty}
                    _popup.Items.Add(New ToolStripControlHost(_calendar) With {.Margin = Padding.Empty, .Padding = Padding.Empty})
                End If
                Dim shown = If(IsEmpty, Date.Today, _value)
                If shown < _calendar.MinDate Then shown = _calendar.MinDate
                If shown > _calendar.MaxDate Then shown = _calendar.MaxDate
                _calendar.SetDate(shown)
                _popup.Show(Me, New Point(0, Height))
            End Set
        End Property

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Protected Overridable Sub OnButtonCustomClick(e As EventArgs)
            RaiseEvent ButtonCustomClick(Me, e)
        End Sub

        Private Sub ShowValue()
            _box.Text = Text
        End Sub

        ''' <summary>Takes what was typed; text that is not a date puts the current value back.</summary>
        Private Sub Commit()
            Dim typed = _box.Text.Trim()
            Dim d As Date
            If typed = "" AndAlso AllowEmptyState Then
                Value = Date.MinValue
            ElseIf typed <> "" AndAlso TryRead(typed, d) Then
                Value = d
            Else
                ShowValue()
            End If
        End Sub

        Private Function TryRead(s As String, ByRef d As Date) As Boolean
            s = s.Trim()
            Dim formats = {DisplayFormat, "yyyy-MM-dd", "yyyyMMdd", "yyyy/MM/dd", "yyyy.MM.dd"}
            If Date.TryParseExact(s, formats, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            Return False
        End Function

        Private Sub Box_KeyDown(sender As Object, e As KeyEventArgs)
            If e.Alt AndAlso e.KeyCode = Keys.Down Then
                IsPopupCalendarOpen = True
                e.Handled = True
                Exit Sub
            End If
            Select Case e.KeyCode
                Case Keys.Enter
                    Commit()
                Case Keys.Up, Keys.Down
                    If _box.ReadOnly Then Exit Select
                    Commit()
                    Dim baseDate = If(IsEmpty, Date.Today, _value)
                    Value = baseDate.AddDays(If(e.KeyCode = Keys.Up, 1, -1))
                    e.Handled = True
            End Select
            OnKeyDown(e)
        End Sub

        Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs)
            Value = e.Start.Date
            If _popup IsNot Nothing Then _popup.Close()
            _box.Focus()
        End Sub

        Private Sub UpdateButtons(sender As Object, e As EventArgs)
            _customButton.Visible = ButtonCustom.Visible
            _customButton.Enabled = ButtonCustom.Enabled
            Dim caption = If(ButtonCustom.Text <> "", ButtonCustom.Text, "…")
            _customButton.Caption = caption
            _customButton.Width = Math.Max(22, TextRenderer.MeasureText(caption, Font).Width + 6)
            _dropButton.Visible = ButtonDropDown.Visible
            _dropButton.Enabled = ButtonDropDown.Enabled
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            UpdateButtons(Me, e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _box.Focus()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            Commit()
            MyBase.OnLeave(e)
        End Sub

        Public Shadows Function Focus() As Boolean
            Return _box.Focus()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowValue()
        End Sub
    End Class

End Namespace
