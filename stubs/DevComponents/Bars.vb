' Stand-in for DevComponents DotNetBar: docking (manager, dock sites, bars), the explorer bar and the
' context menu bar. Written from the calls in src/, not from the vendor's code.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Holds the dock sites of a form; the sites and bars lay themselves out.</summary>
    Public Class DotNetBarManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>
        ''' Shortcuts put in this list are only stored, because nothing in this stub dispatches
        ''' them; in DotNetBar the manager routes these keys to the matching items.
        ''' </summary>
        Public ReadOnly Property AutoDispatchShortcuts As New List(Of eShortcut)
        Public Property ParentForm As Form
        Public Property Style As eDotNetBarStyle
        Public Property LicenseKey As String = ""
        Public Property EnableFullSizeDock As Boolean = True
        Public Property TopDockSite As DockSite
        Public Property BottomDockSite As DockSite
        Public Property LeftDockSite As DockSite
        Public Property RightDockSite As DockSite
        Public Property ToolbarTopDockSite As DockSite
        Public Property ToolbarBottomDockSite As DockSite
        Public Property ToolbarLeftDockSite As DockSite
        Public Property ToolbarRightDockSite As DockSite
    End Class

    Public Class DocumentBaseContainer
    End Class

    Public Class DocumentBarContainer
        Inherits DocumentBaseContainer

        Public Sub New(bar As Bar, width As Integer, height As Integer)
            Me.Bar = bar
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Bar As Bar
        Public ReadOnly Property Width As Integer
        Public ReadOnly Property Height As Integer
    End Class

    Public Class DocumentDockContainer
        Inherits DocumentBaseContainer

        Public Sub New()
        End Sub

        Public Sub New(documents As DocumentBaseContainer(), orientation As eOrientation)
            Me.Documents.AddRange(documents)
            Me.Orientation = orientation
        End Sub

        Public ReadOnly Property Documents As New List(Of DocumentBaseContainer)
        Public Property Orientation As eOrientation
    End Class

    ''' <summary>A docked edge of the form: a panel whose bars fill it.</summary>
    Public Class DockSite
        Inherits Panel

        Public Property DocumentDockContainer As DocumentDockContainer

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' Each Bar added is set to fill the site, so several bars in one site overlap; in
            ' DotNetBar the dock site arranges its bars side by side or stacked, following its
            ' document containers, which this stub stores but never uses for layout.
            If TypeOf e.Control Is Bar Then e.Control.Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>An item of a bar that shows a control (its PanelDockContainer).</summary>
    Public Class DockContainerItem
        Inherits BaseItem
        Public Property Control As Control
    End Class

    ''' <summary>The panel of a DockContainerItem.</summary>
    Public Class PanelDockContainer
        Inherits PanelEx
    End Class

    ''' <summary>A docked bar: its caption (Text) on top, its container panel below.</summary>
    Public Class Bar
        Inherits Panel
        Implements ISupportInitialize

        Private Const CaptionHeight As Integer = 22

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            Items = New SubItemsCollection(Nothing)
            Padding = New Padding(0, CaptionHeight, 0, 0)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property LayoutType As eLayoutType
        Public Property Style As eDotNetBarStyle
        Public Property Stretch As Boolean
        Public Property AutoHide As Boolean
        Public Property AutoSyncBarCaption As Boolean
        Public Property CloseSingleTab As Boolean
        Public Property IsMaximized As Boolean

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

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            e.Control.Dock = DockStyle.Fill
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, 0, ClientSize.Width, CaptionHeight)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, r)
            TextRenderer.DrawText(e.Graphics, Text, Font, r, SystemColors.ActiveCaptionText,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group of an ExplorerBar: a title that folds, and its SubItems as entries.</summary>
    Public Class ExplorerBarGroupItem
        Inherits BaseItem

        Private _expanded As Boolean = True

        Public ReadOnly Property BackStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleHotStyle As New ElementStyle
        Public Property StockStyle As eExplorerBarStockStyle
        Public Property ExpandBackColor As Color
        Public Property ExpandBorderColor As Color
        Public Property ExpandForeColor As Color
        Public Property ExpandHotBackColor As Color
        Public Property ExpandHotBorderColor As Color

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(v As Boolean)
                _expanded = v
                OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A side bar of groups. Each group shows a title (a click folds it) and its items as entries:
    ''' a ButtonItem as a link that raises its Click (or drops its SubItems down), a CheckBoxItem as a
    ''' check box bound to Checked.
    ''' </summary>
    Public Class ExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Private _initializing As Boolean
        Private ReadOnly _watched As New List(Of BaseItem)
        Private ReadOnly _views As New List(Of KeyValuePair(Of Control, Control))

        Public Sub New()
            Groups = New SubItemsCollection(Nothing)
            AddHandler Groups.Changed, Sub() Rebuild()
        End Sub

        Public ReadOnly Property Groups As SubItemsCollection
        Public ReadOnly Property BackStyle As New ElementStyle
        Public Property GroupImages As ImageList
        Public Property Images As ImageList

        Private Sub Watch(item As BaseItem)
            _watched.Add(item)
            AddHandler item.Changed, AddressOf Item_Changed
        End Sub

        Private _rebuildQueued As Boolean

        ''' <summary>Rebuilds after the current event, since the event may come from an entry that is replaced.</summary>
        Private Sub Item_Changed(sender As Object, e As EventArgs)
            If Not IsHandleCreated Then
                Rebuild()
            ElseIf Not _rebuildQueued Then
                _rebuildQueued = True
                BeginInvoke(New Action(Sub()
                                           _rebuildQueued = False
                                           Rebuild()
                                       End Sub))
            End If
        End Sub

        ''' <summary>Makes the title and entry controls from Groups again.</summary>
        Private Sub Rebuild()
            If _initializing Then Exit Sub
            For Each it In _watched
                RemoveHandler it.Changed, AddressOf Item_Changed
            Next
            _watched.Clear()
            _views.Clear()
            SuspendLayout()
            For Each c In Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            For Each g In Groups
                If g Is Nothing OrElse Not g.Visible Then Continue For
                Watch(g)
                Dim grp = TryCast(g, ExplorerBarGroupItem)
                Dim expanded = grp Is Nothing OrElse grp.Expanded
                Dim title As New Label With {
                    .Text = If(expanded, "▼ ", "► ") & g.Text, .AutoSize = False, .Height = 24,
                    .TextAlign = ContentAlignment.MiddleLeft, .Cursor = Cursors.Hand,
                    .Font = New Font(Font, FontStyle.Bold),
                    .BackColor = If(grp IsNot Nothing AndAlso Not grp.TitleStyle.BackColor2.IsEmpty, grp.TitleStyle.BackColor2, SystemColors.InactiveCaption),
                    .ForeColor = If(grp IsNot Nothing AndAlso Not grp.TitleStyle.TextColor.IsEmpty, grp.TitleStyle.TextColor, SystemColors.ControlText)}
                If grp IsNot Nothing Then AddHandler title.Click, Sub() grp.Expanded = Not grp.Expanded
                Dim body As New Panel With {.BackColor = If(grp IsNot Nothing AndAlso Not grp.BackStyle.BackColor.IsEmpty, grp.BackStyle.BackColor, SystemColors.Window),
                                            .Visible = expanded, .Padding = New Padding(10, 4, 4, 4)}
                Dim h = body.Padding.Vertical
                For Each it In g.SubItems.Reverse()
                    If it Is Nothing OrElse Not it.Visible Then Continue For
                    Watch(it)
                    Dim entry = EntryFor(it)
                    entry.Dock = DockStyle.Top
                    body.Controls.Add(entry)
                    h += entry.Height
                Next
                body.Height = h
                Controls.Add(title)
                Controls.Add(body)
                _views.Add(New KeyValuePair(Of Control, Control)(title, body))
            Next
            ResumeLayout(True)
        End Sub

        Private Function EntryFor(item As BaseItem) As Control
            Dim lines = Math.Max(1, item.Text.Split(ControlChars.Lf).Length)
            Dim height = lines * (Font.Height + 2) + 6
            Dim cb = TryCast(item, CheckBoxItem)
            If cb IsNot Nothing Then
                Dim box As New CheckBox With {.Text = item.Text, .Checked = cb.Checked, .AutoSize = False, .Height = height,
                                              .Enabled = item.Enabled, .BackColor = Color.Transparent}
                AddHandler box.CheckedChanged, Sub()
                                                   If cb.Checked <> box.Checked Then cb.RaiseClick()
                                               End Sub
                Return box
            End If
            Dim bi = TryCast(item, ButtonItem)
            Dim link As New Label With {.Text = item.Text, .AutoSize = False, .Height = height, .Enabled = item.Enabled,
                                        .TextAlign = ContentAlignment.MiddleLeft, .Cursor = If(item.Cursor, Cursors.Hand),
                                        .BackColor = Color.Transparent, .ForeColor = SystemColors.HotTrack}
            If bi IsNot Nothing AndAlso Not bi.ForeColor.IsEmpty Then link.ForeColor = bi.ForeColor
            Dim normal = link.ForeColor
            Dim hot = If(bi IsNot Nothing AndAlso Not bi.HotForeColor.IsEmpty, bi.HotForeColor, normal)
            AddHandler link.MouseEnter, Sub()
                                            link.ForeColor = hot
                                            link.Font = New Font(Font, FontStyle.Underline)
                                        End Sub
            AddHandler link.MouseLeave, Sub()
                                            link.ForeColor = normal
                                            link.Font = Font
                                        End Sub
            AddHandler link.Click, Sub()
                                       If item.SubItems.Count > 0 Then
                                           ItemMenu.Build(item.SubItems).Show(link, New Point(0, link.Height))
                                       Else
                                           item.RaiseClick()
                                       End If
                                   End Sub
            Return link
        End Function

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w = ClientSize.Width - 8
            Dim y = 4
            For Each v In _views
                v.Key.SetBounds(4, y, w, v.Key.Height)
                y += v.Key.Height
                If v.Value.Visible Then
                    v.Value.SetBounds(4, y, w, v.Value.Height)
                    y += v.Value.Height
                End If
                y += 8
            Next
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If _views.Count = 0 AndAlso Groups.Count > 0 Then Rebuild()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub
    End Class

    ''' <summary>
    ''' Holds the items that serve as context menus. SetContextMenuEx(control, item) makes a right
    ''' click on the control (or a control inside it) show the item's SubItems as a menu; Nothing
    ''' removes it. The bar itself is not shown.
    ''' </summary>
    Public Class ContextMenuBar
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _menus As New Dictionary(Of Control, BaseItem)
        Private ReadOnly _hooked As New HashSet(Of Control)

        Public Sub New()
            Items = New SubItemsCollection(Nothing)
            Visible = False
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property AntiAlias As Boolean
        Public Property DockSide As eDockSide
        Public Property Style As eDotNetBarStyle
        Public Property Stretch As Boolean
        Public Property IsMaximized As Boolean

        ''' <summary>
        ''' Passing Nothing only drops the control from the map. The mouse handlers attached by Hook
        ''' stay in place, and ShowMenu simply finds no item, so a later call with a new item reuses
        ''' the existing hooks without adding any.
        ''' </summary>
        Public Sub SetContextMenuEx(control As Control, item As BaseItem)
            If control Is Nothing Then Exit Sub
            If item Is Nothing Then
                _menus.Remove(control)
            Else
                _menus(control) = item
                Hook(control, control)
            End If
        End Sub

        Public Function GetContextMenuEx(control As Control) As BaseItem
            Dim item As BaseItem = Nothing
            _menus.TryGetValue(control, item)
            Return item
        End Function

        Private Sub Hook(target As Control, c As Control)
            If Not _hooked.Add(c) Then Exit Sub
            AddHandler c.MouseUp, Sub(s, e)
                                      If e.Button = MouseButtons.Right Then
                                          ' After the control's own handlers have chosen the menu.
                                          target.BeginInvoke(New Action(Sub() ShowMenu(target)))
                                      End If
                                  End Sub
            AddHandler c.ControlAdded, Sub(s, e) Hook(target, e.Control)
            For Each child As Control In c.Controls
                Hook(target, child)
            Next
        End Sub

        Private Sub ShowMenu(target As Control)
            Dim item As BaseItem = Nothing
            If Not _menus.TryGetValue(target, item) OrElse item Is Nothing Then Exit Sub
            If Not item.SubItems.Any(Function(i) i IsNot Nothing AndAlso i.Visible) Then Exit Sub
            ItemMenu.Build(item.SubItems).Show(Cursor.Position)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
