' Stand-in for DevComponents DotNetBar: items (buttons, check boxes and containers that live inside
' bars, menus and explorer groups). Written from the calls in src/, not from the vendor's code.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Base of every item. Views that show an item listen to Changed.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub

        ''' <summary>Raised when Text, Visible, Enabled or the sub items change.</summary>
        Friend Event Changed As EventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property GlobalItem As Boolean = True
        Public Property Cursor As Cursor
        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property Parent As BaseItem

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                OnChanged()
            End Set
        End Property

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Event Click As EventHandler

        ''' <summary>Raises Click as a user's click on the item does.</summary>
        Public Overridable Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>Ordered list of items of a container item, bar or tab strip.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly _owner As BaseItem

        Friend Sub New(owner As BaseItem)
            _owner = owner
        End Sub

        Friend Event Changed As EventHandler

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Parent = _owner
            Notify()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Notify()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            Notify()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Notify()
        End Sub

        Private Sub Notify()
            RaiseEvent Changed(Me, EventArgs.Empty)
            If _owner IsNot Nothing Then _owner.OnChanged()
        End Sub
    End Class

    ''' <summary>A command: clicked from a menu, an explorer group or a bar; its SubItems drop down.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private _checked As Boolean

        Public Sub New()
        End Sub

        Public Sub New(name As String, text As String)
            Me.Name = name
            Me.Text = text
        End Sub

        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property ItemAlignment As eItemAlignment
        Public Property ForeColor As Color = Color.Empty
        Public Property HotForeColor As Color = Color.Empty
        Public Property HotFontUnderline As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single
        Public Property Image As Image

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                OnChanged()
            End Set
        End Property

        ''' <summary>Shows the SubItems as a pop-up menu at the given screen point.</summary>
        Public Sub Popup(screenPoint As Point)
            If SubItems.Count = 0 Then Exit Sub
            ItemMenu.Build(SubItems).Show(screenPoint)
        End Sub

        Public Sub Popup(x As Integer, y As Integer)
            Popup(New Point(x, y))
        End Sub
    End Class

    ''' <summary>A check box item (menus and explorer groups).</summary>
    Public Class CheckBoxItem
        Inherits BaseItem

        Private _checked As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Exit Property
                _checked = value
                OnChanged()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overrides Sub RaiseClick()
            Checked = Not Checked
            MyBase.RaiseClick()
        End Sub
    End Class

    ''' <summary>Builds menus out of items: ButtonItems become menu entries whose SubItems drop down.</summary>
    Friend Module ItemMenu

        Friend Function Build(items As IEnumerable(Of BaseItem)) As ContextMenuStrip
            Dim menu As New ContextMenuStrip()
            For Each it In items
                If it IsNot Nothing AndAlso it.Visible Then menu.Items.Add(MenuEntry(it))
            Next
            Return menu
        End Function

        Private Function MenuEntry(item As BaseItem) As ToolStripMenuItem
            ' Menu entries carry only the item's text, its enabled state and its check mark, so a
            ' ButtonItem's Image and Symbol never appear in these menus, whereas DotNetBar draws
            ' an item's image beside its text.
            Dim entry As New ToolStripMenuItem(item.Text) With {.Enabled = item.Enabled}
            Dim cb = TryCast(item, CheckBoxItem)
            If cb IsNot Nothing Then entry.Checked = cb.Checked
            Dim bi = TryCast(item, ButtonItem)
            If bi IsNot Nothing Then entry.Checked = bi.Checked
            For Each child In item.SubItems
                If child IsNot Nothing AndAlso child.Visible Then entry.DropDownItems.Add(MenuEntry(child))
            Next
            If entry.DropDownItems.Count = 0 Then
                AddHandler entry.Click, Sub() item.RaiseClick()
            End If
            Return entry
        End Function

    End Module

End Namespace
