<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFENBETRACodeConv
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim GridNamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaGrayscale")
    Dim GeneralCellType16 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
    Dim GridNamedStyle17 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarDefault")
    Dim FilterBarCellType3 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
    Dim GridNamedStyle18 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("HeaderDefault")
    Dim GridNamedStyle19 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefault")
    Dim GridNamedStyle20 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
    Dim GeneralCellType17 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
    Dim GridSkin4 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
    Dim DefaultScrollBarRenderer4 As FarPoint.Win.Spread.DefaultScrollBarRenderer = New FarPoint.Win.Spread.DefaultScrollBarRenderer()
    Dim StatusBarSkin4 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
    Dim DefaultScrollBarRenderer5 As FarPoint.Win.Spread.DefaultScrollBarRenderer = New FarPoint.Win.Spread.DefaultScrollBarRenderer()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFENBETRACodeConv))
    Dim TextCellType106 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
    Dim ButtonCellType17 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
    Dim NumberCellType106 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
    Dim NumberCellType107 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
    Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
    Dim TextCellType107 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
    Dim ButtonCellType18 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
    Dim NumberCellType108 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
    Dim NumberCellType109 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
    Dim FlatFocusIndicatorRenderer33 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
    Dim FlatScrollBarRenderer33 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
    Dim FlatScrollBarRenderer34 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
    Dim ColumnHeaderRenderer12 As FarPoint.Win.Spread.CellType.ColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.ColumnHeaderRenderer()
    Dim RowHeaderRenderer14 As FarPoint.Win.Spread.CellType.RowHeaderRenderer = New FarPoint.Win.Spread.CellType.RowHeaderRenderer()
    Dim DefaultFocusIndicatorRenderer1 As FarPoint.Win.Spread.DefaultFocusIndicatorRenderer = New FarPoint.Win.Spread.DefaultFocusIndicatorRenderer()
    Dim DefaultScrollBarRenderer3 As FarPoint.Win.Spread.DefaultScrollBarRenderer = New FarPoint.Win.Spread.DefaultScrollBarRenderer()
    Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
    Me.cmdOK = New DevComponents.DotNetBar.ButtonX()
    Me.cmdPrtSet = New DevComponents.DotNetBar.ButtonX()
    Me.cmdExel = New DevComponents.DotNetBar.ButtonX()
    Me.cmdPreview = New DevComponents.DotNetBar.ButtonX()
    Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
    Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
    Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.gbChart = New System.Windows.Forms.GroupBox()
    Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
    Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
    Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
    Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
    Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
    Me.bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
    Me.sprConv = New FarPoint.Win.Spread.FpSpread()
    Me.sprConv_Sheet1 = New FarPoint.Win.Spread.SheetView()
    Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
    Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
    Me.sprConvList = New FarPoint.Win.Spread.FpSpread()
    Me.sprConvList_Sheet1 = New FarPoint.Win.Spread.SheetView()
    Me.PanelEx1.SuspendLayout()
    CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gbChart.SuspendLayout()
    Me.PanelEx2.SuspendLayout()
    CType(Me.sprConv, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sprConv_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    CType(Me.sprConvList, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.sprConvList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    ColumnHeaderRenderer12.Name = "ColumnHeaderRenderer1"
    ColumnHeaderRenderer12.PictureZoomEffect = False
    ColumnHeaderRenderer12.TextRotationAngle = 0R
    ColumnHeaderRenderer12.ZoomFactor = 1.0!
    RowHeaderRenderer14.Name = "RowHeaderRenderer1"
    RowHeaderRenderer14.PictureZoomEffect = False
    RowHeaderRenderer14.TextRotationAngle = 0R
    RowHeaderRenderer14.ZoomFactor = 1.0!
    '
    'PanelEx1
    '
    Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.PanelEx1.Controls.Add(Me.cmdOK)
    Me.PanelEx1.Controls.Add(Me.cmdPrtSet)
    Me.PanelEx1.Controls.Add(Me.cmdExel)
    Me.PanelEx1.Controls.Add(Me.cmdPreview)
    Me.PanelEx1.Controls.Add(Me.cmdPrint)
    Me.PanelEx1.Controls.Add(Me.cmdExit)
    Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
    Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
    Me.PanelEx1.Name = "PanelEx1"
    Me.PanelEx1.Size = New System.Drawing.Size(741, 33)
    Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx1.Style.GradientAngle = 90
    Me.PanelEx1.TabIndex = 2
    '
    'cmdOK
    '
    Me.cmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdOK.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
    Me.cmdOK.Location = New System.Drawing.Point(291, 0)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(75, 33)
    Me.cmdOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.cmdOK.Symbol = ChrW(&HF01D)
    Me.cmdOK.SymbolSize = 15.0!
    Me.cmdOK.TabIndex = 6
    Me.cmdOK.Tag = "저장"
    Me.cmdOK.Text = "시작&S"
    '
    'cmdPrtSet
    '
    Me.cmdPrtSet.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdPrtSet.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.cmdPrtSet.Dock = System.Windows.Forms.DockStyle.Right
    Me.cmdPrtSet.Location = New System.Drawing.Point(366, 0)
    Me.cmdPrtSet.Name = "cmdPrtSet"
    Me.cmdPrtSet.Size = New System.Drawing.Size(75, 33)
    Me.cmdPrtSet.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.cmdPrtSet.Symbol = ChrW(&HF013)
    Me.cmdPrtSet.SymbolSize = 15.0!
    Me.cmdPrtSet.TabIndex = 5
    Me.cmdPrtSet.Tag = "인쇄"
    Me.cmdPrtSet.Text = "설정"
    '
    'cmdExel
    '
    Me.cmdExel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdExel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.cmdExel.Dock = System.Windows.Forms.DockStyle.Right
    Me.cmdExel.Location = New System.Drawing.Point(441, 0)
    Me.cmdExel.Name = "cmdExel"
    Me.cmdExel.Size = New System.Drawing.Size(75, 33)
    Me.cmdExel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.cmdExel.Symbol = ChrW(&HF1C3)
    Me.cmdExel.SymbolSize = 15.0!
    Me.cmdExel.TabIndex = 4
    Me.cmdExel.Tag = "인쇄"
    Me.cmdExel.Text = "엑셀&E"
    '
    'cmdPreview
    '
    Me.cmdPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.cmdPreview.Dock = System.Windows.Forms.DockStyle.Right
    Me.cmdPreview.Location = New System.Drawing.Point(516, 0)
    Me.cmdPreview.Name = "cmdPreview"
    Me.cmdPreview.Size = New System.Drawing.Size(75, 33)
    Me.cmdPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.cmdPreview.TabIndex = 3
    Me.cmdPreview.Tag = "인쇄"
    Me.cmdPreview.Text = "미리보기&V"
    '
    'cmdPrint
    '
    Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Right
    Me.cmdPrint.Location = New System.Drawing.Point(591, 0)
    Me.cmdPrint.Name = "cmdPrint"
    Me.cmdPrint.Size = New System.Drawing.Size(75, 33)
    Me.cmdPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.cmdPrint.Symbol = "59565"
    Me.cmdPrint.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
    Me.cmdPrint.SymbolSize = 15.0!
    Me.cmdPrint.TabIndex = 2
    Me.cmdPrint.Tag = "인쇄"
    Me.cmdPrint.Text = "출력&P"
    '
    'cmdExit
    '
    Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
    Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
    Me.cmdExit.Location = New System.Drawing.Point(666, 0)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(75, 33)
    Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.cmdExit.Symbol = ChrW(&HF011)
    Me.cmdExit.SymbolColor = System.Drawing.Color.Red
    Me.cmdExit.SymbolSize = 15.0!
    Me.cmdExit.TabIndex = 1
    Me.cmdExit.Text = "종료&X"
    '
    'dtiSymd
    '
    Me.dtiSymd.AllowEmptyState = False
    '
    '
    '
    Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiSymd.ButtonCustom.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
    Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
    Me.dtiSymd.ButtonDropDown.Visible = True
    Me.dtiSymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
    Me.dtiSymd.IsPopupCalendarOpen = False
    Me.dtiSymd.Location = New System.Drawing.Point(401, 23)
    '
    '
    '
    Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
    Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
    '
    '
    '
    Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
    Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
    Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
    Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
    '
    '
    '
    Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
    Me.dtiSymd.Name = "dtiSymd"
    Me.dtiSymd.Size = New System.Drawing.Size(121, 22)
    Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.dtiSymd.TabIndex = 7
    '
    'dtiEymd
    '
    Me.dtiEymd.AllowEmptyState = False
    '
    '
    '
    Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiEymd.ButtonCustom.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
    Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
    Me.dtiEymd.ButtonDropDown.Visible = True
    Me.dtiEymd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
    Me.dtiEymd.IsPopupCalendarOpen = False
    Me.dtiEymd.Location = New System.Drawing.Point(598, 23)
    '
    '
    '
    Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
    Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
    '
    '
    '
    Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
    Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
    Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
    Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
    '
    '
    '
    Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
    Me.dtiEymd.Name = "dtiEymd"
    Me.dtiEymd.Size = New System.Drawing.Size(121, 22)
    Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.dtiEymd.TabIndex = 8
    '
    'gbChart
    '
    Me.gbChart.Controls.Add(Me.txtSuname)
    Me.gbChart.Controls.Add(Me.LabelX2)
    Me.gbChart.Controls.Add(Me.txtChart)
    Me.gbChart.Controls.Add(Me.LabelX1)
    Me.gbChart.Location = New System.Drawing.Point(12, 7)
    Me.gbChart.Name = "gbChart"
    Me.gbChart.Size = New System.Drawing.Size(312, 48)
    Me.gbChart.TabIndex = 3
    Me.gbChart.TabStop = False
    '
    'txtSuname
    '
    '
    '
    '
    Me.txtSuname.Border.Class = "TextBoxBorder"
    Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.txtSuname.ForeColor = System.Drawing.Color.Blue
    Me.txtSuname.Location = New System.Drawing.Point(213, 21)
    Me.txtSuname.MaxLength = 8
    Me.txtSuname.Name = "txtSuname"
    Me.txtSuname.PreventEnterBeep = True
    Me.txtSuname.Size = New System.Drawing.Size(93, 23)
    Me.txtSuname.TabIndex = 134
    '
    'LabelX2
    '
    '
    '
    '
    Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.LabelX2.Location = New System.Drawing.Point(147, 21)
    Me.LabelX2.Name = "LabelX2"
    Me.LabelX2.Size = New System.Drawing.Size(60, 23)
    Me.LabelX2.TabIndex = 133
    Me.LabelX2.Text = "수진자명"
    Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'txtChart
    '
    '
    '
    '
    Me.txtChart.Border.Class = "TextBoxBorder"
    Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.txtChart.ButtonCustom.Visible = True
    Me.txtChart.ForeColor = System.Drawing.Color.Blue
    Me.txtChart.Location = New System.Drawing.Point(67, 21)
    Me.txtChart.MaxLength = 8
    Me.txtChart.Name = "txtChart"
    Me.txtChart.PreventEnterBeep = True
    Me.txtChart.Size = New System.Drawing.Size(74, 23)
    Me.txtChart.TabIndex = 132
    '
    'LabelX1
    '
    '
    '
    '
    Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.LabelX1.Location = New System.Drawing.Point(6, 21)
    Me.LabelX1.Name = "LabelX1"
    Me.LabelX1.Size = New System.Drawing.Size(60, 23)
    Me.LabelX1.TabIndex = 131
    Me.LabelX1.Text = "차트번호"
    Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'LabelX5
    '
    '
    '
    '
    Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.LabelX5.Location = New System.Drawing.Point(531, 23)
    Me.LabelX5.Name = "LabelX5"
    Me.LabelX5.Size = New System.Drawing.Size(65, 23)
    Me.LabelX5.TabIndex = 6
    Me.LabelX5.Text = "종료일자"
    Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'LabelX4
    '
    '
    '
    '
    Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
    Me.LabelX4.Location = New System.Drawing.Point(334, 23)
    Me.LabelX4.Name = "LabelX4"
    Me.LabelX4.Size = New System.Drawing.Size(65, 23)
    Me.LabelX4.TabIndex = 5
    Me.LabelX4.Text = "시작일자"
    Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
    '
    'chkAll
    '
    '
    '
    '
    Me.chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.chkAll.Checked = True
    Me.chkAll.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkAll.CheckValue = "Y"
    Me.chkAll.Location = New System.Drawing.Point(13, 3)
    Me.chkAll.Name = "chkAll"
    Me.chkAll.Size = New System.Drawing.Size(50, 25)
    Me.chkAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.chkAll.TabIndex = 2
    Me.chkAll.Tag = "-w"
    Me.chkAll.Text = "전체"
    '
    'PanelEx2
    '
    Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.PanelEx2.Controls.Add(Me.chkAll)
    Me.PanelEx2.Controls.Add(Me.LabelX4)
    Me.PanelEx2.Controls.Add(Me.LabelX5)
    Me.PanelEx2.Controls.Add(Me.gbChart)
    Me.PanelEx2.Controls.Add(Me.dtiEymd)
    Me.PanelEx2.Controls.Add(Me.dtiSymd)
    Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
    Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelEx2.Location = New System.Drawing.Point(0, 33)
    Me.PanelEx2.Name = "PanelEx2"
    Me.PanelEx2.Size = New System.Drawing.Size(741, 59)
    Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
    Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
    Me.PanelEx2.Style.GradientAngle = 90
    Me.PanelEx2.TabIndex = 1
    '
    'bar
    '
    '
    '
    '
    Me.bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.bar.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.bar.Location = New System.Drawing.Point(0, 608)
    Me.bar.Name = "bar"
    Me.bar.Size = New System.Drawing.Size(741, 16)
    Me.bar.TabIndex = 34
    Me.bar.TabStop = False
    Me.bar.TextVisible = True
    '
    'sprConv
    '
    Me.sprConv.AccessibleDescription = "sprConv, Sheet1, Row 0, Column 0, "
    Me.sprConv.Dock = System.Windows.Forms.DockStyle.Top
    Me.sprConv.EditModeReplace = True
    Me.sprConv.FocusRenderer = FlatFocusIndicatorRenderer33
    Me.sprConv.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
    Me.sprConv.HorizontalScrollBar.Name = ""
    FlatScrollBarRenderer33.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
    FlatScrollBarRenderer33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    FlatScrollBarRenderer33.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
    Me.sprConv.HorizontalScrollBar.Renderer = FlatScrollBarRenderer33
    Me.sprConv.HorizontalScrollBar.TabIndex = 97
    Me.sprConv.Location = New System.Drawing.Point(0, 92)
    Me.sprConv.Name = "sprConv"
    Me.sprConv.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprConv_Sheet1})
    Me.sprConv.Size = New System.Drawing.Size(741, 162)
    Me.sprConv.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016Colorful
    Me.sprConv.TabIndex = 0
    Me.sprConv.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
    Me.sprConv.VerticalScrollBar.Name = ""
    FlatScrollBarRenderer34.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
    FlatScrollBarRenderer34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    FlatScrollBarRenderer34.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
    Me.sprConv.VerticalScrollBar.Renderer = FlatScrollBarRenderer34
    Me.sprConv.VerticalScrollBar.TabIndex = 98
    '
    'sprConv_Sheet1
    '
    Me.sprConv_Sheet1.Reset()
    Me.sprConv_Sheet1.SheetName = "Sheet1"
    Me.sprConv_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
    Me.sprConv_Sheet1.ColumnCount = 12
    Me.sprConv_Sheet1.ColumnHeader.RowCount = 2
    Me.sprConv_Sheet1.RowCount = 10
    Me.sprConv_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConv_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConv_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016Colorful"
    Me.sprConv_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConv_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConv_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConv_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016Colorful"
    Me.sprConv_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 6
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "변환전"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 6
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "변환후"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "간식코드"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "명칭"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "단가"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "개수"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "구분"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "간식코드"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "명칭"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "단가"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "개수"
    Me.sprConv_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "구분"
    Me.sprConv_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConv_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConv_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016Colorful"
    Me.sprConv_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConv_Sheet1.Columns.Get(0).CellType = TextCellType106
    Me.sprConv_Sheet1.Columns.Get(0).Label = "간식코드"
    Me.sprConv_Sheet1.Columns.Get(0).Width = 70.0!
    ButtonCellType17.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
    ButtonCellType17.Text = ".."
    Me.sprConv_Sheet1.Columns.Get(1).CellType = ButtonCellType17
    Me.sprConv_Sheet1.Columns.Get(1).Width = 18.0!
    Me.sprConv_Sheet1.Columns.Get(2).Label = "명칭"
    Me.sprConv_Sheet1.Columns.Get(2).Locked = True
    Me.sprConv_Sheet1.Columns.Get(2).Width = 100.0!
    NumberCellType106.DecimalPlaces = 0
    NumberCellType106.MaximumValue = 100000000000.0R
    NumberCellType106.MinimumValue = 0R
    NumberCellType106.Separator = ","
    NumberCellType106.ShowSeparator = True
    Me.sprConv_Sheet1.Columns.Get(3).CellType = NumberCellType106
    Me.sprConv_Sheet1.Columns.Get(3).Label = "단가"
    Me.sprConv_Sheet1.Columns.Get(3).Locked = False
    Me.sprConv_Sheet1.Columns.Get(3).Width = 75.0!
    NumberCellType107.DecimalPlaces = 0
    NumberCellType107.MaximumValue = 99999.0R
    NumberCellType107.MinimumValue = 1.0R
    Me.sprConv_Sheet1.Columns.Get(4).CellType = NumberCellType107
    Me.sprConv_Sheet1.Columns.Get(4).Label = "개수"
    Me.sprConv_Sheet1.Columns.Get(4).Width = 37.0!
    Me.sprConv_Sheet1.Columns.Get(5).Border = ComplexBorder2
    Me.sprConv_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprConv_Sheet1.Columns.Get(5).Label = "구분"
    Me.sprConv_Sheet1.Columns.Get(5).Locked = True
    Me.sprConv_Sheet1.Columns.Get(5).Width = 37.0!
    Me.sprConv_Sheet1.Columns.Get(6).CellType = TextCellType107
    Me.sprConv_Sheet1.Columns.Get(6).Label = "간식코드"
    Me.sprConv_Sheet1.Columns.Get(6).Width = 70.0!
    ButtonCellType18.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
    ButtonCellType18.Text = ".."
    Me.sprConv_Sheet1.Columns.Get(7).CellType = ButtonCellType18
    Me.sprConv_Sheet1.Columns.Get(7).Width = 17.0!
    Me.sprConv_Sheet1.Columns.Get(8).Label = "명칭"
    Me.sprConv_Sheet1.Columns.Get(8).Locked = True
    Me.sprConv_Sheet1.Columns.Get(8).Width = 100.0!
    NumberCellType108.DecimalPlaces = 0
    NumberCellType108.MaximumValue = 100000000000.0R
    NumberCellType108.MinimumValue = 0R
    NumberCellType108.Separator = ","
    NumberCellType108.ShowSeparator = True
    Me.sprConv_Sheet1.Columns.Get(9).CellType = NumberCellType108
    Me.sprConv_Sheet1.Columns.Get(9).Label = "단가"
    Me.sprConv_Sheet1.Columns.Get(9).Width = 75.0!
    NumberCellType109.DecimalPlaces = 0
    NumberCellType109.MaximumValue = 99999.0R
    NumberCellType109.MinimumValue = 1.0R
    Me.sprConv_Sheet1.Columns.Get(10).CellType = NumberCellType109
    Me.sprConv_Sheet1.Columns.Get(10).Label = "개수"
    Me.sprConv_Sheet1.Columns.Get(10).Width = 37.0!
    Me.sprConv_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprConv_Sheet1.Columns.Get(11).Label = "구분"
    Me.sprConv_Sheet1.Columns.Get(11).Locked = True
    Me.sprConv_Sheet1.Columns.Get(11).Width = 37.0!
    Me.sprConv_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConv_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConv_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016Colorful"
    Me.sprConv_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConv_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConv_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConv_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016Colorful"
    Me.sprConv_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConv_Sheet1.RowHeader.Columns.Default.Resizable = False
    Me.sprConv_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConv_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConv_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016Colorful"
    Me.sprConv_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConv_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConv_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConv_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016Colorful"
    Me.sprConv_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConv_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
    '
    'UserResizeControl1
    '
    Me.UserResizeControl1._Combobox_DropDownWidth = True
    Me.UserResizeControl1._MaxLength_Replace_ToByte = False
    Me.UserResizeControl1._SelectAllOption = True
    Me.UserResizeControl1._Spread_DropDownWidth = True
    Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UserResizeControl1.Enabled = False
    Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
    Me.UserResizeControl1.Name = "UserResizeControl1"
    Me.UserResizeControl1.Parent_Form = Me
    Me.UserResizeControl1.Size = New System.Drawing.Size(741, 624)
    Me.UserResizeControl1.TabIndex = 42
    Me.UserResizeControl1.TabStop = False
    Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(741, 624)
    Me.UserResizeControl1.UseCtrlResize = True
    '
    'PanelEx3
    '
    Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
    Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelEx3.Location = New System.Drawing.Point(0, 254)
    Me.PanelEx3.Name = "PanelEx3"
    Me.PanelEx3.Size = New System.Drawing.Size(741, 25)
    Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx3.Style.GradientAngle = 90
    Me.PanelEx3.TabIndex = 50
    Me.PanelEx3.Text = "변환내역"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.LabelX3)
    Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.GroupBox1.Location = New System.Drawing.Point(0, 539)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(741, 69)
    Me.GroupBox1.TabIndex = 66
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "안내"
    '
    'LabelX3
    '
    '
    '
    '
    Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LabelX3.Location = New System.Drawing.Point(3, 19)
    Me.LabelX3.Name = "LabelX3"
    Me.LabelX3.Size = New System.Drawing.Size(735, 47)
    Me.LabelX3.TabIndex = 0
    Me.LabelX3.Text = "※ 변환전 개수를 입력하지 않을 경우 개수에 상관없이 해당 코드를 모두 변환합니" & _
        "다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 변환후 개수를 입력하지 않을" & _
        " 경우 변환전 개수와 동일하게 변환됩니다." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※ 변환내역은 변환 당시 내역" & _
        "만 보여주고 기록을 남기진 않습니다."
    Me.LabelX3.WordWrap = True
    '
    'sprConvList
    '
    Me.sprConvList.AccessibleDescription = "sprConvList, Sheet1, Row 0, Column 0, "
    Me.sprConvList.Dock = System.Windows.Forms.DockStyle.Fill
    Me.sprConvList.FocusRenderer = DefaultFocusIndicatorRenderer1
    Me.sprConvList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
    Me.sprConvList.HorizontalScrollBar.Name = ""
    Me.sprConvList.HorizontalScrollBar.Renderer = DefaultScrollBarRenderer3
    Me.sprConvList.HorizontalScrollBar.TabIndex = 28
    Me.sprConvList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
    Me.sprConvList.Location = New System.Drawing.Point(0, 279)
    Me.sprConvList.Name = "sprConvList"
    GridNamedStyle16.BackColor = System.Drawing.Color.Gainsboro
    GridNamedStyle16.CellType = GeneralCellType16
    GridNamedStyle16.ForeColor = System.Drawing.SystemColors.WindowText
    GridNamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    GridNamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
    GridNamedStyle16.Renderer = GeneralCellType16
    GridNamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    GridNamedStyle16.VisualStyles = FarPoint.Win.VisualStyles.Auto
    GridNamedStyle17.BackColor = System.Drawing.SystemColors.Control
    FilterBarCellType3.FormatString = ""
    GridNamedStyle17.CellType = FilterBarCellType3
    GridNamedStyle17.ForeColor = System.Drawing.SystemColors.ControlText
    GridNamedStyle17.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    GridNamedStyle17.NoteIndicatorColor = System.Drawing.Color.Red
    GridNamedStyle17.Renderer = FilterBarCellType3
    GridNamedStyle17.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    GridNamedStyle17.VisualStyles = FarPoint.Win.VisualStyles.Auto
    GridNamedStyle18.BackColor = System.Drawing.SystemColors.Control
    GridNamedStyle18.ForeColor = System.Drawing.SystemColors.ControlText
    GridNamedStyle18.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    GridNamedStyle18.NoteIndicatorColor = System.Drawing.Color.Red
    GridNamedStyle18.Renderer = ColumnHeaderRenderer12
    GridNamedStyle18.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    GridNamedStyle18.VisualStyles = FarPoint.Win.VisualStyles.Auto
    GridNamedStyle19.BackColor = System.Drawing.SystemColors.Control
    GridNamedStyle19.ForeColor = System.Drawing.SystemColors.ControlText
    GridNamedStyle19.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    GridNamedStyle19.NoteIndicatorColor = System.Drawing.Color.Red
    GridNamedStyle19.Renderer = RowHeaderRenderer14
    GridNamedStyle19.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    GridNamedStyle19.VisualStyles = FarPoint.Win.VisualStyles.Auto
    GridNamedStyle20.BackColor = System.Drawing.SystemColors.Window
    GridNamedStyle20.CellType = GeneralCellType17
    GridNamedStyle20.ForeColor = System.Drawing.SystemColors.WindowText
    GridNamedStyle20.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    GridNamedStyle20.NoteIndicatorColor = System.Drawing.Color.Red
    GridNamedStyle20.Renderer = GeneralCellType17
    GridNamedStyle20.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    GridNamedStyle20.VisualStyles = FarPoint.Win.VisualStyles.Auto
    Me.sprConvList.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {GridNamedStyle16, GridNamedStyle17, GridNamedStyle18, GridNamedStyle19, GridNamedStyle20})
    Me.sprConvList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprConvList_Sheet1})
    Me.sprConvList.Size = New System.Drawing.Size(741, 260)
    GridSkin4.ColumnFooterDefaultStyle = GridNamedStyle18
    GridSkin4.ColumnHeaderDefaultStyle = GridNamedStyle18
    GridSkin4.CornerDefaultStyle = GridNamedStyle19
    GridSkin4.DefaultStyle = GridNamedStyle20
    GridSkin4.FilterBarDefaultStyle = GridNamedStyle17
    GridSkin4.FilterBarHeaderDefaultStyle = GridNamedStyle19
    GridSkin4.FocusRenderer = DefaultFocusIndicatorRenderer1
    GridSkin4.Name = "굴림"
    GridSkin4.RowHeaderDefaultStyle = GridNamedStyle19
    GridSkin4.ScrollBarRenderer = DefaultScrollBarRenderer4
    GridSkin4.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer()
    StatusBarSkin4.BackColor = System.Drawing.SystemColors.Control
    StatusBarSkin4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    StatusBarSkin4.ForeColor = System.Drawing.SystemColors.ControlText
    StatusBarSkin4.Name = "Classic"
    StatusBarSkin4.ZoomButtonHoverColor = System.Drawing.SystemColors.ButtonHighlight
    StatusBarSkin4.ZoomSliderColor = System.Drawing.SystemColors.ControlDarkDark
    StatusBarSkin4.ZoomSliderHoverColor = System.Drawing.SystemColors.ControlDark
    StatusBarSkin4.ZoomSliderTrackColor = System.Drawing.SystemColors.ControlDarkDark
    GridSkin4.StatusBarSkin = StatusBarSkin4
    Me.sprConvList.Skin = GridSkin4
    Me.sprConvList.TabIndex = 3
    Me.sprConvList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
    Me.sprConvList.VerticalScrollBar.Name = ""
    Me.sprConvList.VerticalScrollBar.Renderer = DefaultScrollBarRenderer5
    Me.sprConvList.VerticalScrollBar.TabIndex = 29
    Me.sprConvList.VisualStyles = FarPoint.Win.VisualStyles.Off
    '
    'sprConvList_Sheet1
    '
    Me.sprConvList_Sheet1.Reset()
    Me.sprConvList_Sheet1.SheetName = "Sheet1"
    Me.sprConvList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
    Me.sprConvList_Sheet1.ColumnCount = 9
    Me.sprConvList_Sheet1.RowCount = 0
    Me.sprConvList_Sheet1.ActiveColumnIndex = -1
    Me.sprConvList_Sheet1.ActiveRowIndex = -1
    Me.sprConvList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConvList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConvList_Sheet1.ColumnFooter.DefaultStyle.Parent = "HeaderDefault"
    Me.sprConvList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "구분"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "간식코드"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수량"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "단가"
    Me.sprConvList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "금액"
    Me.sprConvList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConvList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConvList_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
    Me.sprConvList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConvList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprConvList_Sheet1.Columns.Get(0).Label = "적용일자"
    Me.sprConvList_Sheet1.Columns.Get(0).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.sprConvList_Sheet1.Columns.Get(0).Width = 65.0!
    Me.sprConvList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
    Me.sprConvList_Sheet1.Columns.Get(1).Label = "차트번호"
    Me.sprConvList_Sheet1.Columns.Get(1).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.sprConvList_Sheet1.Columns.Get(1).Width = 65.0!
    Me.sprConvList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
    Me.sprConvList_Sheet1.Columns.Get(2).Label = "수진자명"
    Me.sprConvList_Sheet1.Columns.Get(2).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.sprConvList_Sheet1.Columns.Get(2).Width = 90.0!
    Me.sprConvList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.sprConvList_Sheet1.Columns.Get(3).Label = "구분"
    Me.sprConvList_Sheet1.Columns.Get(3).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(3).Width = 70.0!
    Me.sprConvList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
    Me.sprConvList_Sheet1.Columns.Get(4).Label = "간식코드"
    Me.sprConvList_Sheet1.Columns.Get(4).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(4).Width = 65.0!
    Me.sprConvList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
    Me.sprConvList_Sheet1.Columns.Get(5).Label = "명칭"
    Me.sprConvList_Sheet1.Columns.Get(5).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(5).Width = 90.0!
    Me.sprConvList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
    Me.sprConvList_Sheet1.Columns.Get(6).Label = "수량"
    Me.sprConvList_Sheet1.Columns.Get(6).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(6).Width = 38.0!
    Me.sprConvList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
    Me.sprConvList_Sheet1.Columns.Get(7).Label = "단가"
    Me.sprConvList_Sheet1.Columns.Get(7).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(7).Width = 90.0!
    Me.sprConvList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
    Me.sprConvList_Sheet1.Columns.Get(8).Label = "금액"
    Me.sprConvList_Sheet1.Columns.Get(8).Locked = True
    Me.sprConvList_Sheet1.Columns.Get(8).Width = 100.0!
    Me.sprConvList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConvList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConvList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefault"
    Me.sprConvList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConvList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConvList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConvList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefault"
    Me.sprConvList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConvList_Sheet1.RowHeader.Columns.Default.Resizable = False
    Me.sprConvList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConvList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConvList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
    Me.sprConvList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConvList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
    Me.sprConvList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
    Me.sprConvList_Sheet1.SheetCornerStyle.Parent = "RowHeaderDefault"
    Me.sprConvList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
    Me.sprConvList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
    '
    'frmFENBETRACodeConv
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(741, 624)
    Me.Controls.Add(Me.sprConvList)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.PanelEx3)
    Me.Controls.Add(Me.sprConv)
    Me.Controls.Add(Me.bar)
    Me.Controls.Add(Me.PanelEx2)
    Me.Controls.Add(Me.PanelEx1)
    Me.Controls.Add(Me.UserResizeControl1)
    Me.DoubleBuffered = True
    Me.EnableGlass = False
    Me.Font = New System.Drawing.Font("돋움", 10.0!)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(130, 130)
    Me.MaximumSize = New System.Drawing.Size(2500, 1500)
    Me.Name = "frmFENBETRACodeConv"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Tag = "간식비관리"
    Me.Text = "코드변환"
    Me.PanelEx1.ResumeLayout(False)
    CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
    Me.gbChart.ResumeLayout(False)
    Me.PanelEx2.ResumeLayout(False)
    CType(Me.sprConv, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sprConv_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.sprConvList, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.sprConvList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents cmdPrtSet As DevComponents.DotNetBar.ButtonX
  Friend WithEvents cmdExel As DevComponents.DotNetBar.ButtonX
  Friend WithEvents cmdPreview As DevComponents.DotNetBar.ButtonX
  Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
  Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
  Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
  Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
  Friend WithEvents gbChart As System.Windows.Forms.GroupBox
  Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
  Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
  Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
  Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
  Friend WithEvents chkAll As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents bar As DevComponents.DotNetBar.Controls.ProgressBarX
  Friend WithEvents sprConv As FarPoint.Win.Spread.FpSpread
  Friend WithEvents sprConv_Sheet1 As FarPoint.Win.Spread.SheetView
  Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
  Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents sprConvList As FarPoint.Win.Spread.FpSpread
  Friend WithEvents sprConvList_Sheet1 As FarPoint.Win.Spread.SheetView
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
  Friend WithEvents cmdOK As DevComponents.DotNetBar.ButtonX
End Class
