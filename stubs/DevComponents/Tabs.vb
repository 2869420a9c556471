' Stand-in for DevComponents DotNetBar: the tab control. Written from the calls in src/, not from the
' vendor's code.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A tab: its AttachedControl is the SuperTabControlPanel shown while the tab is selected.</summary>
    Public Class SuperTabItem
        Inherits BaseItem

        Private _attached As Control

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(v As Control)
                _attached = v
                If v IsNot Nothing Then v.Text = Text
            End Set
        End Property

        Public Sub New()
            AddHandler Changed, Sub()
                                    If _attached IsNot Nothing Then _attached.Text = Text
                                End Sub
        End Sub
    End Class

    ''' <summary>The page of a tab.</summary>
    Public Class SuperTabControlPanel
        Inherits TabPage

        Public Property TabItem As SuperTabItem

        Public Sub New()
            UseVisualStyleBackColor = False
        End Sub
    End Class

    ''' <summary>The close/menu box of a tab strip (looks only).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs

        Public Sub New(oldValue As BaseItem, newValue As BaseItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem
    End Class

    ''' <summary>
    ''' A tab control whose tabs are the SuperTabItems of Tabs, in that order, each showing its
    ''' AttachedControl. SelectedTabIndex selects a tab (also before the tabs exist);
    ''' SelectedTabChanged follows every change of the selection.
    ''' </summary>
    Public Class SuperTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _syncing As Boolean
        Private _pendingIndex As Integer = -1
        Private _lastItem As BaseItem
        Private _raised As Integer

        Public Sub New()
            Tabs = New SubItemsCollection(Nothing)
            AddHandler Tabs.Changed, Sub() SyncTabs()
        End Sub

        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public ReadOnly Property Tabs As SubItemsCollection
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' ReorderTabsEnabled is only stored, so tabs cannot be dragged into a new order as
        ''' DotNetBar's SuperTabControl allows.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        ''' <summary>
        ''' TabFont and SelectedTabFont are only stored; the underlying TabControl draws every tab
        ''' caption in the control's own Font.
        ''' </summary>
        Public Property TabFont As Font
        Public Property SelectedTabFont As Font
        Public Property TabStyle As eSuperTabStyle

        Public Property SelectedTabIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(v As Integer)
                If v >= 0 AndAlso v < TabPages.Count Then
                    _pendingIndex = -1
                    Dim before = _raised
                    SelectedIndex = v
                    ' Before the handle exists the tab control does not report the change itself.
                    If _raised = before AndAlso SelectedTab IsNot _lastItem Then OnSelectedIndexChanged(EventArgs.Empty)
                Else
                    _pendingIndex = v
                End If
            End Set
        End Property

        Public Shadows ReadOnly Property SelectedTab As SuperTabItem
            Get
                Return ItemOf(MyBase.SelectedTab)
            End Get
        End Property

        Private Function ItemOf(page As TabPage) As SuperTabItem
            If page Is Nothing Then Return Nothing
            For Each it In Tabs.OfType(Of SuperTabItem)()
                If it.AttachedControl Is page Then Return it
            Next
            Return TryCast(page, SuperTabControlPanel)?.TabItem
        End Function

        ''' <summary>Puts the pages in the order of Tabs (pages of no tab keep their place after them).</summary>
        Private Sub SyncTabs()
            If _syncing Then Exit Sub
            _syncing = True
            Try
                Dim keep = SelectedIndex
                Dim order As New List(Of TabPage)
                For Each it In Tabs.OfType(Of SuperTabItem)()
                    Dim p = TryCast(it.AttachedControl, TabPage)
                    If p IsNot Nothing AndAlso TabPages.Contains(p) Then
                        p.Text = it.Text
                        order.Add(p)
                    End If
                Next
                For Each p As TabPage In TabPages
                    If Not order.Contains(p) Then order.Add(p)
                Next
                Dim same = order.Count = TabPages.Count
                For i = 0 To order.Count - 1
                    If same AndAlso TabPages(i) IsNot order(i) Then same = False
                Next
                If Not same Then
                    TabPages.Clear()
                    For Each p In order
                        TabPages.Add(p)
                    Next
                    If keep >= 0 AndAlso keep < TabPages.Count Then SelectedIndex = keep
                End If
                If _pendingIndex >= 0 AndAlso _pendingIndex < TabPages.Count Then
                    SelectedIndex = _pendingIndex
                    _pendingIndex = -1
                End If
            Finally
                _syncing = False
            End Try
            _lastItem = SelectedTab
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _syncing Then Exit Sub
            Dim item = SelectedTab
            Dim old = _lastItem
            _lastItem = item
            _raised += 1
            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(old, item))
        End Sub

        Protected Overrides Sub OnCreateControl()
            SyncTabs()
            MyBase.OnCreateControl()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SyncTabs()
        End Sub
    End Class

End Namespace
