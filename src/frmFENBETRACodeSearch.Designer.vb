<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFENBETRACodeSearch
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle)), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFENBETRACodeSearch))
        Me.pnlBody = New DevComponents.DotNetBar.PanelEx()
        Me.txtGsmMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtGsmCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.sprGsm = New FarPoint.Win.Spread.FpSpread()
        Me.sprGsm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprGsm_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.pnlBody.SuspendLayout()
        CType(Me.sprGsm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGsm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGsm_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBody
        '
        Me.pnlBody.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBody.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.pnlBody.Controls.Add(Me.txtGsmMyung)
        Me.pnlBody.Controls.Add(Me.txtGsmCode)
        Me.pnlBody.Controls.Add(Me.sprGsm)
        Me.pnlBody.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(455, 455)
        Me.pnlBody.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBody.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlBody.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlBody.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBody.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBody.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBody.Style.GradientAngle = 90
        Me.pnlBody.TabIndex = 9
        '
        'txtGsmMyung
        '
        Me.txtGsmMyung.Border.Class = "TextBoxBorder"
        Me.txtGsmMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGsmMyung.DisabledBackColor = System.Drawing.Color.White
        Me.txtGsmMyung.Location = New System.Drawing.Point(82, 21)
        Me.txtGsmMyung.Name = "txtGsmMyung"
        Me.txtGsmMyung.PreventEnterBeep = True
        Me.txtGsmMyung.Size = New System.Drawing.Size(73, 21)
        Me.txtGsmMyung.TabIndex = 10
        Me.txtGsmMyung.Visible = False
        Me.txtGsmMyung.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtGsmMyung.WatermarkText = "명칭"
        '
        'txtGsmCode
        '
        Me.txtGsmCode.Border.Class = "TextBoxBorder"
        Me.txtGsmCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtGsmCode.DisabledBackColor = System.Drawing.Color.White
        Me.txtGsmCode.Location = New System.Drawing.Point(3, 21)
        Me.txtGsmCode.Name = "txtGsmCode"
        Me.txtGsmCode.PreventEnterBeep = True
        Me.txtGsmCode.Size = New System.Drawing.Size(73, 21)
        Me.txtGsmCode.TabIndex = 9
        Me.txtGsmCode.Visible = False
        Me.txtGsmCode.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtGsmCode.WatermarkText = "코드"
        '
        'sprGsm
        '
        Me.sprGsm.AccessibleDescription = "sprGsm, 분류별, Row 0, Column 0, "
        Me.sprGsm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprGsm.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprGsm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGsm.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprGsm.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprGsm.HorizontalScrollBar.TabIndex = 26
        Me.sprGsm.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprGsm.Location = New System.Drawing.Point(0, 0)
        Me.sprGsm.Name = "sprGsm"
        Me.sprGsm.RetainSelectionBlock = False
        Me.sprGsm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGsm_Sheet1, Me.sprGsm_Sheet2})
        Me.sprGsm.Size = New System.Drawing.Size(455, 455)
        Me.sprGsm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprGsm.TabIndex = 7
        Me.sprGsm.TabStripInsertTab = False
        Me.sprGsm.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprGsm.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprGsm.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprGsm.VerticalScrollBar.TabIndex = 27
        Me.sprGsm.SetActiveViewport(0, -1, -1)
        Me.sprGsm.SetActiveViewport(1, -1, -1)
        '
        'sprGsm_Sheet1
        '
        Me.sprGsm_Sheet1.Reset()
        Me.sprGsm_Sheet1.SheetName = "코드별"
        Me.sprGsm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm_Sheet1.ColumnCount = 5
        Me.sprGsm_Sheet1.RowCount = 0
        Me.sprGsm_Sheet1.RowHeader.ColumnCount = 0
        Me.sprGsm_Sheet1.ActiveColumnIndex = -1
        Me.sprGsm_Sheet1.ActiveRowIndex = -1
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprGsm_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprGsm_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "단가"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "분류"
        Me.sprGsm_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "메모"
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprGsm_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(0).Width = 71.0!
        Me.sprGsm_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprGsm_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(1).Width = 149.0!
        Me.sprGsm_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprGsm_Sheet1.Columns.Get(2).Label = "단가"
        Me.sprGsm_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(3).Label = "분류"
        Me.sprGsm_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprGsm_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_Sheet1.Columns.Get(4).Label = "메모"
        Me.sprGsm_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_Sheet1.Columns.Get(4).Width = 103.0!
        Me.sprGsm_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGsm_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprGsm_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprGsm_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprGsm_Sheet2
        '
        Me.sprGsm_Sheet2.Reset()
        Me.sprGsm_Sheet2.SheetName = "분류별"
        Me.sprGsm_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm_Sheet2.ColumnCount = 5
        Me.sprGsm_Sheet2.RowCount = 0
        Me.sprGsm_Sheet2.RowHeader.ColumnCount = 0
        Me.sprGsm_Sheet2.ActiveColumnIndex = -1
        Me.sprGsm_Sheet2.ActiveRowIndex = -1
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprGsm_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprGsm_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "G"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "단가"
        Me.sprGsm_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "참고사항"
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.Columns.Get(0).Label = "G"
        Me.sprGsm_Sheet2.Columns.Get(0).Width = 22.0!
        Me.sprGsm_Sheet2.Columns.Get(1).Border = ComplexBorder1
        Me.sprGsm_Sheet2.Columns.Get(1).Label = "코드"
        Me.sprGsm_Sheet2.Columns.Get(1).Locked = True
        Me.sprGsm_Sheet2.Columns.Get(1).Width = 75.0!
        Me.sprGsm_Sheet2.Columns.Get(2).Border = ComplexBorder2
        Me.sprGsm_Sheet2.Columns.Get(2).Label = "명칭"
        Me.sprGsm_Sheet2.Columns.Get(2).Locked = True
        Me.sprGsm_Sheet2.Columns.Get(2).Width = 100.0!
        Me.sprGsm_Sheet2.Columns.Get(3).Border = ComplexBorder3
        Me.sprGsm_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprGsm_Sheet2.Columns.Get(3).Label = "단가"
        Me.sprGsm_Sheet2.Columns.Get(3).Locked = True
        Me.sprGsm_Sheet2.Columns.Get(4).Label = "참고사항"
        Me.sprGsm_Sheet2.Columns.Get(4).Locked = True
        Me.sprGsm_Sheet2.Columns.Get(4).Width = 160.0!
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprGsm_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_Sheet2.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprGsm_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_Sheet2.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprGsm_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(455, 455)
        Me.UserResizeControl1.TabIndex = 8
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(455, 455)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'frmFENBETRACodeSearch
        '
        Me.ClientSize = New System.Drawing.Size(455, 455)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(135, 135)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmFENBETRACodeSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "코드조회"
        Me.pnlBody.ResumeLayout(False)
        CType(Me.sprGsm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlBody As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprGsm As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprGsm_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprGsm_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents txtGsmMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtGsmCode As DevComponents.DotNetBar.Controls.TextBoxX
End Class
