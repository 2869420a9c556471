' The grid control of the stand-in: holds the sheets, paints the active one, and turns mouse and keys into the grid's events.
Namespace FarPoint.Win.Spread

    Partial Public Class FpSpread
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public ReadOnly Property Sheets As SheetViewCollection
        Private ActiveIdx As Integer = -1

        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboCloseUp As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboSelChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event DialogKey As EventHandler(Of DialogKeyEventArgs)
        Public Event SheetTabClick As EventHandler(Of SheetTabClickEventArgs)
        Public Event ActiveSheetChanged As EventHandler
        Public Event TextTipFetch As EventHandler(Of TextTipFetchEventArgs)
        Public Event LeftChange As EventHandler(Of LeftChangeEventArgs)
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)
        Public Event ColumnWidthChanged As EventHandler(Of ColumnWidthChangedEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event Change As EventHandler(Of ChangeEventArgs)

        ' designer-only looks
        Public Property Skin As SpreadSkin
        Public Property FocusRenderer As Object
        Public Property InterfaceRenderer As Object
        Public Property SelectionRenderer As Object
        Public Property StatusBarSkin As StatusBarSkin
        Public ReadOnly Property HorizontalScrollBar As New ScrollBarInfo
        Public ReadOnly Property VerticalScrollBar As New ScrollBarInfo
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public ReadOnly Property NamedStyles As New NamedStyleCollection
        Public Property TextTipPolicy As TextTipPolicy = TextTipPolicy.Off
        Public Property TextTipDelay As Integer = 500
        Public Property TabStripPlacement As TabStripPlacement = TabStripPlacement.Bottom
        Public Property TabStripPolicy As TabStripPolicy = TabStripPolicy.AsNeeded
        Public Property TabStripRatio As Double = 0.5
        Public Property TabStripInsertTab As Boolean
        Public ReadOnly Property TabStrip As New TabStripInfo
        Public Property RetainSelectionBlock As Boolean = True
        Public Property EditModeReplace As Boolean
        Public Property EditModePermanent As Boolean
        Public Property ColumnSplitBoxPolicy As Object
        Public Property RowSplitBoxPolicy As Object
        Public Property ScrollBarTrackPolicy As Object
        Public Property ScrollTipPolicy As Object
        Public Property ButtonDrawMode As Object
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle
        Public Property VisualStyles As VisualStyles = VisualStyles.Auto
        Public Property AllowDragDrop As Boolean
        Public Property AllowUserZoom As Boolean
        Public Property AllowColumnMove As Boolean
        Public Property AllowCellOverflow As Boolean
        Public Property AutoClipboard As Boolean = True
        Public Property ClipboardOptions As Object
        Public Property EditModeReplaceText As Boolean
        Public Property MoveActiveOnFocus As Boolean = True
        Public Property ProcessTabKey As Boolean
        Public Property ScrollBarShowMax As Boolean
        Public Property ScrollBarMaxAlign As Boolean
        Public Property AutoSizeColumnsHandled As Boolean

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            InitView()
        End Sub

        Public Property ActiveSheetIndex As Integer
            Get
                Return ActiveIdx
            End Get
            Set(v As Integer)
                If v < 0 OrElse v >= Sheets.Count Then Return
                If v = ActiveIdx Then Return
                StopCellEditing()
                ActiveIdx = v
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
                LayoutView()
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                If ActiveIdx < 0 OrElse ActiveIdx >= Sheets.Count Then Return Nothing
                Return Sheets(ActiveIdx)
            End Get
            Set(v As SheetView)
                ActiveSheetIndex = Sheets.IndexOf(v)
            End Set
        End Property

        Friend Sub SheetsChanged()
            If Sheets.Count = 0 Then
                ActiveIdx = -1
            ElseIf ActiveIdx < 0 OrElse ActiveIdx >= Sheets.Count Then
                ActiveIdx = 0
            End If
            LayoutView()
        End Sub

        Friend Sub SheetChanged(s As SheetView)
            If s Is ActiveSheet Then NeedLayout = True : Invalidate()
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            LayoutView()
        End Sub

        ''' <summary>
        ''' This does nothing in the stub, and the two setters below ignore their viewport indexes.
        ''' The stub has a single viewport per sheet, whereas the library keeps one for each split
        ''' pane and scrolls only the one it is given.
        ''' </summary>
        Public Sub SetActiveViewport(viewportIndex As Integer, rowViewport As Integer, columnViewport As Integer)
        End Sub
        Public Sub SetViewportTopRow(viewportIndex As Integer, row As Integer)
            If ActiveSheet IsNot Nothing Then ActiveSheet.SetViewportTopRow(row)
        End Sub
        Public Sub SetViewportLeftColumn(rowViewportIndex As Integer, columnViewportIndex As Integer, column As Integer)
            If ActiveSheet IsNot Nothing Then ActiveSheet.SetViewportLeftColumn(column)
        End Sub
    End Class
End Namespace
