' Stand-in for DevExpress XtraEditors (commercial WinForms control library that no package registry
' serves): only the RadioGroup that src/ uses. Written from the calls in src/, not from the vendor's
' code. Appearance settings are plain properties, except the back colour that is applied.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceObject
        Friend Event Changed As EventHandler
        Private _backColor As Color = Color.Empty

        Public ReadOnly Property Options As New AppearanceOptions
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(v As Color)
                _backColor = v
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>One choice: Value is what EditValue becomes, Description its caption.</summary>
    Public Class RadioGroupItem
        Public Sub New()
        End Sub

        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)

        Friend Event Changed As EventHandler

        Public Sub AddRange(range As RadioGroupItem())
            For Each it In range
                Items.Add(it)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The settings of a RadioGroup; between BeginInit and EndInit the buttons are not rebuilt.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class RepositoryItemRadioGroup
        Implements ISupportInitialize

        Friend Event Initialized As EventHandler
        Friend Property Initializing As Boolean

        Public ReadOnly Property Items As New Controls.RadioGroupItemCollection
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Property Columns As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            RaiseEvent Initialized(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Radio buttons for Properties.Items, side by side (or in Properties.Columns columns).
    ''' EditValue is the Value of the checked item; setting it checks the item with that value.
    ''' At the start EditValue is Nothing, so an item whose Value is Nothing starts checked.
    ''' </summary>
    Public Class RadioGroup
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _buttons As New List(Of RadioButton)
        Private _editValue As Object
        Private _selectedIndex As Integer = -1
        Private _initializing As Boolean

        Public Sub New()
            AddHandler Properties.Items.Changed, Sub() BuildButtons()
            AddHandler Properties.Initialized, Sub() BuildButtons()
            ' Only BackColor changes reach the control in this stub. ForeColor and Font in
            ' Properties.Appearance are stored but never applied, unlike DevExpress, where the
            ' editor paints its captions with them.
            AddHandler Properties.Appearance.Changed, Sub() ApplyAppearance()
            BuildButtons()
        End Sub

        Public Event EditValueChanged As EventHandler
        Public Event SelectedIndexChanged As EventHandler

        Public ReadOnly Property Properties As New Repository.RepositoryItemRadioGroup

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(v As Object)
                Dim idx = -1
                For i = 0 To Properties.Items.Count - 1
                    If Object.Equals(Properties.Items(i).Value, v) Then idx = i : Exit For
                Next
                SetSelection(idx, v)
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(v As Integer)
                If v < 0 OrElse v >= Properties.Items.Count Then
                    SetSelection(-1, Nothing)
                Else
                    SetSelection(v, Properties.Items(v).Value)
                End If
            End Set
        End Property

        Private Sub SetSelection(index As Integer, value As Object)
            Dim changed = Not Object.Equals(_editValue, value)
            Dim indexChanged = index <> _selectedIndex
            _editValue = value
            _selectedIndex = index
            For i = 0 To _buttons.Count - 1
                _buttons(i).Checked = (i = index)
            Next
            If indexChanged Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub BuildButtons()
            If _initializing OrElse Properties.Initializing Then Exit Sub
            For Each b In _buttons
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttons.Clear()
            For i = 0 To Properties.Items.Count - 1
                Dim index = i
                Dim item = Properties.Items(i)
                Dim b As New RadioButton With {.Text = item.Description, .Enabled = item.Enabled, .AutoSize = False,
                                               .BackColor = Color.Transparent}
                AddHandler b.CheckedChanged, Sub()
                                                 If b.Checked AndAlso _selectedIndex <> index Then SelectedIndex = index
                                             End Sub
                _buttons.Add(b)
                Controls.Add(b)
            Next
            If _selectedIndex < 0 Then
                EditValue = _editValue
            Else
                For i = 0 To _buttons.Count - 1
                    _buttons(i).Checked = (i = _selectedIndex)
                Next
            End If
            PerformLayout()
        End Sub

        Private Sub ApplyAppearance()
            ' A non-empty BackColor is applied whether or not Options.UseBackColor is set.
            ' DevExpress honours an appearance colour only while its Use flag is on.
            If Not Properties.Appearance.BackColor.IsEmpty Then BackColor = Properties.Appearance.BackColor
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _buttons.Count = 0 Then Exit Sub
            Dim cols = If(Properties.Columns > 0, Properties.Columns, _buttons.Count)
            Dim rows = CInt(Math.Ceiling(_buttons.Count / cols))
            Dim w = ClientSize.Width \ cols, h = ClientSize.Height \ Math.Max(1, rows)
            For i = 0 To _buttons.Count - 1
                _buttons(i).SetBounds((i Mod cols) * w + 2, (i \ cols) * h, w - 2, h)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            BuildButtons()
        End Sub
    End Class

End Namespace
