Partial Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.PanelEx2.SuspendLayout
        CType(Me.stabSearch,System.ComponentModel.ISupportInitialize).BeginInit
        Me.stabSearch.SuspendLayout
        Me.SuperTabControlPanel6.SuspendLayout
        Me.SuperTabControlPanel3.SuspendLayout
        CType(Me.sprGsm2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprGsm2_코드별,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DropDownSpread,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprDD_Sheet1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel2.SuspendLayout
        CType(Me.lbxGsm,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuperTabControlPanel9.SuspendLayout
        CType(Me.sprGsm,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprGsm_Sheet1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprGsm_Sheet2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprCal,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'PanelEx2
        '
        Me.PanelEx2.Size = New System.Drawing.Size(438, 904)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 282
        '
        'stabSearch
        '
        Me.stabSearch.ControlBox.CloseBox.Name = ""
        Me.stabSearch.ControlBox.MenuBox.Name = ""
        Me.stabSearch.ControlBox.Name = ""
        Me.stabSearch.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabSearch.ControlBox.MenuBox, Me.stabSearch.ControlBox.CloseBox})
        Me.stabSearch.ControlBox.Visible = false
        Me.stabSearch.Controls.Add(Me.SuperTabControlPanel6)
        Me.stabSearch.Controls.Add(Me.SuperTabControlPanel3)
        Me.stabSearch.Controls.Add(Me.SuperTabControlPanel9)
        Me.stabSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stabSearch.Location = New System.Drawing.Point(0, 291)
        Me.stabSearch.Name = "stabSearch"
        Me.stabSearch.ReorderTabsEnabled = false
        Me.stabSearch.SelectedTabFont = New System.Drawing.Font("굴림", 10!, System.Drawing.FontStyle.Bold)
        Me.stabSearch.SelectedTabIndex = 0
        Me.stabSearch.Size = New System.Drawing.Size(438, 613)
        Me.stabSearch.TabFont = New System.Drawing.Font("굴림", 10!)
        Me.stabSearch.TabIndex = 126
        Me.stabSearch.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem4, Me.SuperTabItem, Me.SuperTabItem3})
        Me.stabSearch.TabStyle = CType(3, DevComponents.DotNetBar.eSuperTabStyle)
        Me.stabSearch.Text = "SuperTabControl2"
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Controls.Add(Me.DropDownSpread)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(438, 586)
        Me.SuperTabControlPanel6.TabIndex = 1
        Me.SuperTabControlPanel6.TabItem = Me.SuperTabItem4
        '
        'DropDownSpread
        '
        Me.DropDownSpread.AccessibleDescription = "sprDD, 코드별, Row 0, Column 0, "
        Me.DropDownSpread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DropDownSpread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.DropDownSpread.Location = New System.Drawing.Point(0, 0)
        Me.DropDownSpread.Name = "sprDD"
        Me.DropDownSpread.RetainSelectionBlock = false
        Me.DropDownSpread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDD_Sheet1})
        Me.DropDownSpread.Size = New System.Drawing.Size(438, 586)
        Me.DropDownSpread.TabIndex = 5
        '
        'sprDD_Sheet1
        '
        Me.sprDD_Sheet1.Reset
        Me.sprDD_Sheet1.SheetName = "코드별"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDD_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDD_Sheet1.ColumnCount = 6
        Me.sprDD_Sheet1.ColumnHeader.RowCount = 0
        Me.sprDD_Sheet1.RowCount = 0
        Me.sprDD_Sheet1.RowHeader.ColumnCount = 0
        Me.sprDD_Sheet1.ActiveColumnIndex = -1
        Me.sprDD_Sheet1.ActiveRowIndex = -1
        Me.sprDD_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.ColumnFooter.DefaultStyle.Locked = false
        Me.sprDD_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprDD_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.ColumnFooterSheetCornerStyle.Locked = false
        Me.sprDD_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprDD_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.ColumnHeader.DefaultStyle.Locked = false
        Me.sprDD_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprDD_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.Columns.Get(0).Locked = true
        Me.sprDD_Sheet1.Columns.Get(0).Width = 16!
        Me.sprDD_Sheet1.Columns.Get(1).Locked = true
        Me.sprDD_Sheet1.Columns.Get(1).Width = 80!
        Me.sprDD_Sheet1.Columns.Get(2).Locked = true
        Me.sprDD_Sheet1.Columns.Get(2).Width = 80!
        Me.sprDD_Sheet1.Columns.Get(3).Locked = true
        Me.sprDD_Sheet1.Columns.Get(3).Width = 80!
        Me.sprDD_Sheet1.Columns.Get(4).Locked = true
        Me.sprDD_Sheet1.Columns.Get(4).Width = 80!
        Me.sprDD_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprDD_Sheet1.Columns.Get(5).Locked = true
        Me.sprDD_Sheet1.Columns.Get(5).Width = 80!
        Me.sprDD_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.DefaultStyle.Locked = false
        Me.sprDD_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDD_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.FilterBar.DefaultStyle.Locked = false
        Me.sprDD_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprDD_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.FilterBarHeaderStyle.Locked = false
        Me.sprDD_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprDD_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprDD_Sheet1.RowHeader.Columns.Default.Resizable = false
        Me.sprDD_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.RowHeader.DefaultStyle.Locked = false
        Me.sprDD_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprDD_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDD_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDD_Sheet1.SheetCornerStyle.Locked = false
        Me.sprDD_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.sprDD_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDD_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItem4.GlobalItem = false
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "과거력"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.sprGsm2)
        Me.SuperTabControlPanel3.Controls.Add(Me.Panel2)
        Me.SuperTabControlPanel3.Controls.Add(Me.lbxGsm)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(438, 586)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'sprGsm2
        '
        Me.sprGsm2.AccessibleDescription = "sprGsm, 분류별, Row 0, Column 0, "
        Me.sprGsm2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprGsm2.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGsm2.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprGsm2.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprGsm2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprGsm2.Location = New System.Drawing.Point(129, 30)
        Me.sprGsm2.Name = "sprGsm2"
        Me.sprGsm2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGsm2_코드별})
        Me.sprGsm2.Size = New System.Drawing.Size(309, 556)
        Me.sprGsm2.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprGsm2.TabIndex = 9
        Me.sprGsm2.TabStripInsertTab = false
        Me.sprGsm2.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGsm2.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprGsm2.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprGsm2_코드별
        '
        Me.sprGsm2_코드별.Reset
        Me.sprGsm2_코드별.SheetName = "코드별"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGsm2_코드별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm2_코드별.ColumnCount = 5
        Me.sprGsm2_코드별.RowCount = 0
        Me.sprGsm2_코드별.RowHeader.ColumnCount = 0
        Me.sprGsm2_코드별.ActiveColumnIndex = -1
        Me.sprGsm2_코드별.ActiveRowIndex = -1
        Me.sprGsm2_코드별.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprGsm2_코드별.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.ColumnFooter.DefaultStyle.Locked = false
        Me.sprGsm2_코드별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprGsm2_코드별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.ColumnFooterSheetCornerStyle.Locked = false
        Me.sprGsm2_코드별.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprGsm2_코드별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprGsm2_코드별.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprGsm2_코드별.ColumnHeader.Cells.Get(0, 2).Value = "단가"
        Me.sprGsm2_코드별.ColumnHeader.Cells.Get(0, 3).Value = "메모"
        Me.sprGsm2_코드별.ColumnHeader.Cells.Get(0, 4).Value = "시작일자"
        Me.sprGsm2_코드별.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.ColumnHeader.DefaultStyle.Locked = false
        Me.sprGsm2_코드별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprGsm2_코드별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm2_코드별.Columns.Get(0).Label = "코드"
        Me.sprGsm2_코드별.Columns.Get(0).Locked = true
        Me.sprGsm2_코드별.Columns.Get(0).Tag = "코드"
        Me.sprGsm2_코드별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm2_코드별.Columns.Get(0).Width = 71!
        Me.sprGsm2_코드별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm2_코드별.Columns.Get(1).Label = "명칭"
        Me.sprGsm2_코드별.Columns.Get(1).Locked = true
        Me.sprGsm2_코드별.Columns.Get(1).Tag = "명칭"
        Me.sprGsm2_코드별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm2_코드별.Columns.Get(1).Width = 150!
        Me.sprGsm2_코드별.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprGsm2_코드별.Columns.Get(2).Label = "단가"
        Me.sprGsm2_코드별.Columns.Get(2).Locked = true
        Me.sprGsm2_코드별.Columns.Get(2).Tag = "단가"
        Me.sprGsm2_코드별.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm2_코드별.Columns.Get(2).Width = 65!
        Me.sprGsm2_코드별.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm2_코드별.Columns.Get(3).Label = "메모"
        Me.sprGsm2_코드별.Columns.Get(3).Locked = true
        Me.sprGsm2_코드별.Columns.Get(3).Tag = "메모"
        Me.sprGsm2_코드별.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm2_코드별.Columns.Get(3).Width = 200!
        Me.sprGsm2_코드별.Columns.Get(4).Label = "시작일자"
        Me.sprGsm2_코드별.Columns.Get(4).Locked = true
        Me.sprGsm2_코드별.Columns.Get(4).Tag = "시작일자"
        Me.sprGsm2_코드별.Columns.Get(4).Width = 72!
        Me.sprGsm2_코드별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.DefaultStyle.Locked = false
        Me.sprGsm2_코드별.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGsm2_코드별.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.FilterBar.DefaultStyle.Locked = false
        Me.sprGsm2_코드별.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprGsm2_코드별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.FilterBarHeaderStyle.Locked = false
        Me.sprGsm2_코드별.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprGsm2_코드별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm2_코드별.RowHeader.Columns.Default.Resizable = false
        Me.sprGsm2_코드별.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.RowHeader.DefaultStyle.Locked = false
        Me.sprGsm2_코드별.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprGsm2_코드별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm2_코드별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm2_코드별.SheetCornerStyle.Locked = false
        Me.sprGsm2_코드별.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprGsm2_코드별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm2_코드별.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm2_코드별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtGsmSearch)
        Me.Panel2.Controls.Add(Me.cmbGsm)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(129, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(309, 30)
        Me.Panel2.TabIndex = 8
        '
        'txtGsmSearch
        '
        Me.txtGsmSearch.Border.Class = "TextBoxBorder"
        Me.txtGsmSearch.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGsmSearch.Location = New System.Drawing.Point(79, 3)
        Me.txtGsmSearch.Name = "txtGsmSearch"
        Me.txtGsmSearch.PreventEnterBeep = true
        Me.txtGsmSearch.Size = New System.Drawing.Size(224, 23)
        Me.txtGsmSearch.TabIndex = 1
        '
        'cmbGsm
        '
        Me.cmbGsm.DisplayMember = "Text"
        Me.cmbGsm.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGsm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGsm.FormattingEnabled = true
        Me.cmbGsm.ItemHeight = 18
        Me.cmbGsm.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.cmbGsm.Location = New System.Drawing.Point(3, 3)
        Me.cmbGsm.Name = "cmbGsm"
        Me.cmbGsm.Size = New System.Drawing.Size(70, 24)
        Me.cmbGsm.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbGsm.TabIndex = 0
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "코드"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "명칭"
        '
        'lbxGsm
        '
        Me.lbxGsm.AutoScroll = true
        Me.lbxGsm.BackgroundStyle.Class = "ListBoxAdv"
        Me.lbxGsm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbxGsm.ContainerControlProcessDialogKey = true
        Me.lbxGsm.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbxGsm.DragDropSupport = true
        Me.lbxGsm.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.lbxGsm.Location = New System.Drawing.Point(0, 0)
        Me.lbxGsm.Name = "lbxGsm"
        Me.lbxGsm.Size = New System.Drawing.Size(129, 586)
        Me.lbxGsm.TabIndex = 0
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = false
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "상품코드분류별조회"
        '
        'SuperTabControlPanel9
        '
        Me.SuperTabControlPanel9.Controls.Add(Me.txtGsmMyung)
        Me.SuperTabControlPanel9.Controls.Add(Me.txtGsmCode)
        Me.SuperTabControlPanel9.Controls.Add(Me.sprGsm)
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Location = New System.Drawing.Point(0, 27)
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.Size = New System.Drawing.Size(438, 586)
        Me.SuperTabControlPanel9.TabIndex = 0
        Me.SuperTabControlPanel9.TabItem = Me.SuperTabItem
        '
        'txtGsmMyung
        '
        Me.txtGsmMyung.Border.Class = "TextBoxBorder"
        Me.txtGsmMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGsmMyung.DisabledBackColor = System.Drawing.Color.White
        Me.txtGsmMyung.Location = New System.Drawing.Point(82, 23)
        Me.txtGsmMyung.Name = "txtGsmMyung"
        Me.txtGsmMyung.PreventEnterBeep = true
        Me.txtGsmMyung.Size = New System.Drawing.Size(73, 23)
        Me.txtGsmMyung.TabIndex = 8
        Me.txtGsmMyung.Visible = false
        Me.txtGsmMyung.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtGsmMyung.WatermarkText = "명칭"
        '
        'txtGsmCode
        '
        Me.txtGsmCode.Border.Class = "TextBoxBorder"
        Me.txtGsmCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGsmCode.DisabledBackColor = System.Drawing.Color.White
        Me.txtGsmCode.Location = New System.Drawing.Point(3, 23)
        Me.txtGsmCode.Name = "txtGsmCode"
        Me.txtGsmCode.PreventEnterBeep = true
        Me.txtGsmCode.Size = New System.Drawing.Size(73, 23)
        Me.txtGsmCode.TabIndex = 7
        Me.txtGsmCode.Visible = false
        Me.txtGsmCode.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtGsmCode.WatermarkText = "코드"
        '
        'sprGsm
        '
        Me.sprGsm.AccessibleDescription = "sprGsm, 분류별, Row 0, Column 0, "
        Me.sprGsm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprGsm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGsm.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprGsm.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprGsm.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprGsm.Location = New System.Drawing.Point(0, 0)
        Me.sprGsm.Name = "sprGsm"
        Me.sprGsm.RetainSelectionBlock = false
        Me.sprGsm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGsm_Sheet1, Me.sprGsm_Sheet2})
        Me.sprGsm.Size = New System.Drawing.Size(438, 586)
        Me.sprGsm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprGsm.TabIndex = 6
        Me.sprGsm.TabStripInsertTab = false
        Me.sprGsm.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGsm.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.sprGsm.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprGsm.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprGsm.SetActiveViewport(1, -1, -1)
        '
        'sprGsm_Sheet1
        '
        Me.sprGsm_Sheet1.Reset
        Me.sprGsm_Sheet1.SheetName = "코드별"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGsm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm_Sheet1.ColumnCount = 6
        Me.sprGsm_Sheet1.RowCount = 0
        Me.sprGsm_Sheet1.RowHeader.ColumnCount = 0
        Me.sprGsm_Sheet1.ActiveColumnIndex = -1
        Me.sprGsm_Sheet1.ActiveRowIndex = -1
        Me.sprGsm_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprGsm_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.Locked = false
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.Locked = false
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "단가"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "분류"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "메모"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "시작일자"
        Me.sprGsm_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.Locked = false
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprGsm_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprGsm_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(0).Width = 71!
        Me.sprGsm_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprGsm_Sheet1.Columns.Get(1).Tag = "명칭"
        Me.sprGsm_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(1).Width = 149!
        Me.sprGsm_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprGsm_Sheet1.Columns.Get(2).Label = "단가"
        Me.sprGsm_Sheet1.Columns.Get(2).Tag = "단가"
        Me.sprGsm_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(3).Label = "분류"
        Me.sprGsm_Sheet1.Columns.Get(3).Tag = "분류"
        Me.sprGsm_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(3).Width = 40!
        Me.sprGsm_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_Sheet1.Columns.Get(4).Label = "메모"
        Me.sprGsm_Sheet1.Columns.Get(4).Tag = "메모"
        Me.sprGsm_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(4).Width = 103!
        Me.sprGsm_Sheet1.Columns.Get(5).Label = "시작일자"
        Me.sprGsm_Sheet1.Columns.Get(5).Tag = "시작일자"
        Me.sprGsm_Sheet1.Columns.Get(5).Width = 72!
        Me.sprGsm_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.DefaultStyle.Locked = false
        Me.sprGsm_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGsm_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.Locked = false
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.Locked = false
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm_Sheet1.RowHeader.Columns.Default.Resizable = false
        Me.sprGsm_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.Locked = false
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.SheetCornerStyle.Locked = false
        Me.sprGsm_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprGsm_Sheet2
        '
        Me.sprGsm_Sheet2.Reset
        Me.sprGsm_Sheet2.SheetName = "분류별"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprGsm_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm_Sheet2.ColumnCount = 5
        Me.sprGsm_Sheet2.RowCount = 0
        Me.sprGsm_Sheet2.RowHeader.ColumnCount = 0
        Me.sprGsm_Sheet2.ActiveColumnIndex = -1
        Me.sprGsm_Sheet2.ActiveRowIndex = -1
        Me.sprGsm_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprGsm_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.Locked = false
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.Locked = false
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "G"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "단가"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "참고사항"
        Me.sprGsm_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.Locked = false
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.Columns.Get(0).Label = "G"
        Me.sprGsm_Sheet2.Columns.Get(0).Tag = "G"
        Me.sprGsm_Sheet2.Columns.Get(0).Width = 22!
        Me.sprGsm_Sheet2.Columns.Get(1).Border = ComplexBorder1
        Me.sprGsm_Sheet2.Columns.Get(1).Label = "코드"
        Me.sprGsm_Sheet2.Columns.Get(1).Tag = "코드"
        Me.sprGsm_Sheet2.Columns.Get(1).Width = 75!
        Me.sprGsm_Sheet2.Columns.Get(2).Border = ComplexBorder1
        Me.sprGsm_Sheet2.Columns.Get(2).Label = "명칭"
        Me.sprGsm_Sheet2.Columns.Get(2).Tag = "명칭"
        Me.sprGsm_Sheet2.Columns.Get(2).Width = 100!
        Me.sprGsm_Sheet2.Columns.Get(3).Border = ComplexBorder1
        Me.sprGsm_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprGsm_Sheet2.Columns.Get(3).Label = "단가"
        Me.sprGsm_Sheet2.Columns.Get(3).Tag = "단가"
        Me.sprGsm_Sheet2.Columns.Get(4).Label = "참고사항"
        Me.sprGsm_Sheet2.Columns.Get(4).Tag = "참고사항"
        Me.sprGsm_Sheet2.Columns.Get(4).Width = 160!
        Me.sprGsm_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.DefaultStyle.Locked = false
        Me.sprGsm_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.Locked = false
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.Locked = false
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm_Sheet2.RowHeader.Columns.Default.Resizable = false
        Me.sprGsm_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.Locked = false
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGsm_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.SheetCornerStyle.Locked = false
        Me.sprGsm_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_Sheet2.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprGsm_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem
        '
        Me.SuperTabItem.AttachedControl = Me.SuperTabControlPanel9
        Me.SuperTabItem.GlobalItem = false
        Me.SuperTabItem.Name = "SuperTabItem"
        Me.SuperTabItem.Text = "상품코드조회"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 288)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(438, 3)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = false
        '
        'sprCal
        '
        Me.sprCal.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.sprCal.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprCal.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCal.Font = New System.Drawing.Font("돋움", 8.25!)
        Me.sprCal.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer1.ArrowColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer1.ArrowHoveredColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer1.ArrowSelectedColor = System.Drawing.Color.SteelBlue
        EnhancedScrollBarRenderer1.ButtonBackgroundColor = System.Drawing.Color.AntiqueWhite
        EnhancedScrollBarRenderer1.ButtonBorderColor = System.Drawing.Color.LightSkyBlue
        EnhancedScrollBarRenderer1.ButtonHoveredBackgroundColor = System.Drawing.Color.LightSkyBlue
        EnhancedScrollBarRenderer1.ButtonHoveredBorderColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer1.ButtonSelectedBackgroundColor = System.Drawing.Color.DeepSkyBlue
        EnhancedScrollBarRenderer1.ButtonSelectedBorderColor = System.Drawing.Color.AntiqueWhite
        EnhancedScrollBarRenderer1.TrackBarBackgroundColor = System.Drawing.Color.Aqua
        EnhancedScrollBarRenderer1.TrackBarSelectedBackgroundColor = System.Drawing.Color.AntiqueWhite
        Me.sprCal.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprCal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprCal.Location = New System.Drawing.Point(0, 30)
        Me.sprCal.Name = "sprCal"
        Me.sprCal.RetainSelectionBlock = false
        Me.PanelEx2.ResumeLayout(false)
        CType(Me.stabSearch,System.ComponentModel.ISupportInitialize).EndInit
        Me.stabSearch.ResumeLayout(false)
        Me.SuperTabControlPanel6.ResumeLayout(false)
        Me.SuperTabControlPanel3.ResumeLayout(false)
        CType(Me.sprGsm2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGsm2_코드별,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DropDownSpread,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprDD_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        CType(Me.lbxGsm,System.ComponentModel.ISupportInitialize).EndInit
        Me.SuperTabControlPanel9.ResumeLayout(false)
        CType(Me.sprGsm,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGsm_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprGsm_Sheet2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprCal,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

    End Sub
End Class
