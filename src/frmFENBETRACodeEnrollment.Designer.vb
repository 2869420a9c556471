<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFENBETRACodeEnrollment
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
        Dim complexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim complexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFENBETRACodeEnrollment))
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.txtsMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtsCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.sprSub = New FarPoint.Win.Spread.FpSpread()
        Me.SheetView2 = New FarPoint.Win.Spread.SheetView()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtDanga = New mimeVia.MoneyTextboxX()
        Me.dtiJungji = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblKt50 = New DevComponents.DotNetBar.LabelX()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtMemo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtSu = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.sprGsm = New FarPoint.Win.Spread.FpSpread()
        Me.sprGsm_사용코드 = New FarPoint.Win.Spread.SheetView()
        Me.sprGsm_사용불가 = New FarPoint.Win.Spread.SheetView()
        Me.sprGsm_전체 = New FarPoint.Win.Spread.SheetView()
        Me.grpInfo = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.lbl = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.sprSub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiJungji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGsm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGsm_사용코드, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGsm_사용불가, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprGsm_전체, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInfo.SuspendLayout()
        Me.SuspendLayout()
        'UserResizeControl1
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(692, 605)
        Me.UserResizeControl1.TabIndex = 121
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(692, 605)
        Me.UserResizeControl1.UseCtrlResize = True
        'cmdExit
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(617, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 29)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "종료&X"
        'cmdCancel
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Location = New System.Drawing.Point(542, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 29)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "취소&C"
        'cmdDelete
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdDelete.Location = New System.Drawing.Point(467, 0)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 29)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdDelete.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.Tag = "삭제"
        Me.cmdDelete.Text = "삭제&D"
        'cmdSave
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSave.Location = New System.Drawing.Point(392, 0)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 29)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmdSave.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 0
        Me.cmdSave.Tag = "저장"
        Me.cmdSave.Text = "저장&S"
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(692, 29)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 1
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.txtsMyung)
        Me.PanelEx2.Controls.Add(Me.txtsCode)
        Me.PanelEx2.Controls.Add(Me.PanelEx3)
        Me.PanelEx2.Controls.Add(Me.ExpandableSplitter1)
        Me.PanelEx2.Controls.Add(Me.sprGsm)
        Me.PanelEx2.Controls.Add(Me.grpInfo)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 29)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(692, 576)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 160
        'txtsMyung
        Me.txtsMyung.Border.Class = "TextBoxBorder"
        Me.txtsMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsMyung.Location = New System.Drawing.Point(97, 92)
        Me.txtsMyung.Name = "txtsMyung"
        Me.txtsMyung.PreventEnterBeep = True
        Me.txtsMyung.Size = New System.Drawing.Size(69, 22)
        Me.txtsMyung.TabIndex = 168
        Me.txtsMyung.Visible = False
        Me.txtsMyung.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtsMyung.WatermarkText = "명칭"
        'txtsCode
        Me.txtsCode.Border.Class = "TextBoxBorder"
        Me.txtsCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtsCode.Location = New System.Drawing.Point(22, 92)
        Me.txtsCode.Name = "txtsCode"
        Me.txtsCode.PreventEnterBeep = True
        Me.txtsCode.Size = New System.Drawing.Size(69, 22)
        Me.txtsCode.TabIndex = 167
        Me.txtsCode.Visible = False
        Me.txtsCode.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtsCode.WatermarkText = "코드"
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.sprSub)
        Me.PanelEx3.Controls.Add(Me.dtiEymd)
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.Controls.Add(Me.txtDanga)
        Me.PanelEx3.Controls.Add(Me.dtiJungji)
        Me.PanelEx3.Controls.Add(Me.lblKt50)
        Me.PanelEx3.Controls.Add(Me.cmbGubun)
        Me.PanelEx3.Controls.Add(Me.dtiSymd)
        Me.PanelEx3.Controls.Add(Me.LabelX8)
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.Controls.Add(Me.txtMemo)
        Me.PanelEx3.Controls.Add(Me.LabelX3)
        Me.PanelEx3.Controls.Add(Me.txtSu)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.Controls.Add(Me.txtMyung)
        Me.PanelEx3.Controls.Add(Me.LabelX7)
        Me.PanelEx3.Controls.Add(Me.txtCode)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(227, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(465, 498)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 0
        'sprSub
        Me.sprSub.AccessibleDescription = "spr, 사용불가 코드, Row 0, Column 0, "
        Me.sprSub.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.sprSub.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.sprSub.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSub.Location = New System.Drawing.Point(0, 328)
        Me.sprSub.Name = "sprSub"
        Me.sprSub.RetainSelectionBlock = False
        Me.sprSub.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView2})
        Me.sprSub.Size = New System.Drawing.Size(465, 170)
        Me.sprSub.TabIndex = 30
        Me.sprSub.TabStripInsertTab = False
        'SheetView2
        Me.SheetView2.Reset()
        Me.SheetView2.SheetName = "사용불가 코드"
        Me.SheetView2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SheetView2.ColumnCount = 8
        Me.SheetView2.RowCount = 0
        Me.SheetView2.RowHeader.ColumnCount = 0
        Me.SheetView2.ActiveColumnIndex = -1
        Me.SheetView2.ActiveRowIndex = -1
        Me.SheetView2.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.PeachPuff, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderSunburst", "ColumnHeaderDefaultEnhanced", "ColumnHeaderSunburst", Nothing, "ColumnHeaderSunburst")
        Me.SheetView2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.SheetView2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.ColumnFooterSheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.SheetView2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 2).Value = "수량"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 3).Value = "단가"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 4).Value = "시작일자"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 5).Value = "종료일자"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 6).Value = "참고사항"
        Me.SheetView2.ColumnHeader.Cells.Get(0, 7).Value = "G"
        Me.SheetView2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.SheetView2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.Columns.Get(0).Border = complexBorder1
        Me.SheetView2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView2.Columns.Get(0).Label = "코드"
        Me.SheetView2.Columns.Get(0).Locked = True
        Me.SheetView2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(0).Width = 65.0!
        Me.SheetView2.Columns.Get(1).Border = complexBorder2
        Me.SheetView2.Columns.Get(1).Label = "명칭"
        Me.SheetView2.Columns.Get(1).Locked = True
        Me.SheetView2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(1).Width = 120.0!
        Me.SheetView2.Columns.Get(2).Border = complexBorder3
        Me.SheetView2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView2.Columns.Get(2).Label = "수량"
        Me.SheetView2.Columns.Get(2).Locked = True
        Me.SheetView2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(2).Width = 34.0!
        Me.SheetView2.Columns.Get(3).Border = complexBorder4
        Me.SheetView2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.SheetView2.Columns.Get(3).Label = "단가"
        Me.SheetView2.Columns.Get(3).Locked = True
        Me.SheetView2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(3).Width = 70.0!
        Me.SheetView2.Columns.Get(4).Border = complexBorder5
        Me.SheetView2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView2.Columns.Get(4).Label = "시작일자"
        Me.SheetView2.Columns.Get(4).Locked = True
        Me.SheetView2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(4).Width = 70.0!
        Me.SheetView2.Columns.Get(5).Border = complexBorder6
        Me.SheetView2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SheetView2.Columns.Get(5).Label = "종료일자"
        Me.SheetView2.Columns.Get(5).Locked = True
        Me.SheetView2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(5).Width = 70.0!
        Me.SheetView2.Columns.Get(6).Border = complexBorder7
        Me.SheetView2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView2.Columns.Get(6).Label = "참고사항"
        Me.SheetView2.Columns.Get(6).Locked = True
        Me.SheetView2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SheetView2.Columns.Get(6).Width = 220.0!
        Me.SheetView2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.SheetView2.Columns.Get(7).Label = "G"
        Me.SheetView2.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.SheetView2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.SheetView2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.SheetView2.RowHeader.Columns.Default.Resizable = False
        Me.SheetView2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.RowHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.SheetView2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SheetView2.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SheetView2.SheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.SheetView2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SheetView2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.SheetView2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'dtiEymd
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonCustom.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.dtiEymd.ButtonCustom.Text = "E"
        Me.dtiEymd.ButtonCustom.Visible = True
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(70, 208)
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(144, 23)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiEymd.TabIndex = 7
        'LabelX4
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(6, 208)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(58, 23)
        Me.LabelX4.TabIndex = 29
        Me.LabelX4.Tag = "-h"
        Me.LabelX4.Text = "종료일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        'txtDanga
        Me.txtDanga.Border.Class = "TextBoxBorder"
        Me.txtDanga.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDanga.Location = New System.Drawing.Point(70, 150)
        Me.txtDanga.MaxLength = 38
        Me.txtDanga.Name = "txtDanga"
        Me.txtDanga.PreventEnterBeep = True
        Me.txtDanga.Size = New System.Drawing.Size(79, 22)
        Me.txtDanga.TabIndex = 5
        Me.txtDanga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'dtiJungji
        Me.dtiJungji.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiJungji.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.ButtonCustom.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.dtiJungji.ButtonCustom.Text = "X"
        Me.dtiJungji.ButtonCustom.Visible = True
        Me.dtiJungji.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiJungji.ButtonDropDown.Visible = True
        Me.dtiJungji.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.dtiJungji.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiJungji.IsPopupCalendarOpen = False
        Me.dtiJungji.Location = New System.Drawing.Point(70, 92)
        Me.dtiJungji.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiJungji.MonthCalendar.ClearButtonVisible = True
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiJungji.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiJungji.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiJungji.MonthCalendar.TodayButtonVisible = True
        Me.dtiJungji.Name = "dtiJungji"
        Me.dtiJungji.Size = New System.Drawing.Size(144, 23)
        Me.dtiJungji.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiJungji.TabIndex = 3
        'lblKt50
        Me.lblKt50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblKt50.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKt50.ForeColor = System.Drawing.Color.Blue
        Me.lblKt50.Location = New System.Drawing.Point(6, 34)
        Me.lblKt50.Name = "lblKt50"
        Me.lblKt50.Size = New System.Drawing.Size(58, 23)
        Me.lblKt50.TabIndex = 16
        Me.lblKt50.Tag = "-h"
        Me.lblKt50.Text = "항목코드"
        Me.lblKt50.TextAlignment = System.Drawing.StringAlignment.Center
        'cmbGubun
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 17
        Me.cmbGubun.Location = New System.Drawing.Point(70, 34)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(144, 23)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbGubun.TabIndex = 1
        Me.cmbGubun.Tag = "-h"
        'dtiSymd
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonCustom.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.dtiSymd.ButtonCustom.Text = "T"
        Me.dtiSymd.ButtonCustom.Visible = True
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(70, 179)
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(144, 23)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiSymd.TabIndex = 6
        'LabelX8
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX8.Location = New System.Drawing.Point(6, 92)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(58, 23)
        Me.LabelX8.TabIndex = 27
        Me.LabelX8.Tag = "-h"
        Me.LabelX8.Text = "중지일자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX2
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(6, 179)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(58, 23)
        Me.LabelX2.TabIndex = 15
        Me.LabelX2.Tag = "-h"
        Me.LabelX2.Text = "시작일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX1.Location = New System.Drawing.Point(6, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(58, 23)
        Me.LabelX1.TabIndex = 14
        Me.LabelX1.Tag = "-h"
        Me.LabelX1.Text = "상품코드"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        'txtMemo
        Me.txtMemo.Border.Class = "TextBoxBorder"
        Me.txtMemo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMemo.Location = New System.Drawing.Point(70, 237)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.PreventEnterBeep = True
        Me.txtMemo.Size = New System.Drawing.Size(199, 22)
        Me.txtMemo.TabIndex = 8
        Me.txtMemo.Tag = "-h"
        'LabelX3
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX3.Location = New System.Drawing.Point(6, 63)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(58, 23)
        Me.LabelX3.TabIndex = 15
        Me.LabelX3.Tag = "-h"
        Me.LabelX3.Text = "상품명칭"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        'txtSu
        Me.txtSu.Border.Class = "TextBoxBorder"
        Me.txtSu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSu.Location = New System.Drawing.Point(70, 121)
        Me.txtSu.Name = "txtSu"
        Me.txtSu.PreventEnterBeep = True
        Me.txtSu.Size = New System.Drawing.Size(40, 22)
        Me.txtSu.TabIndex = 4
        Me.txtSu.Tag = "-h"
        Me.txtSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'LabelX5
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX5.Location = New System.Drawing.Point(6, 121)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(58, 23)
        Me.LabelX5.TabIndex = 17
        Me.LabelX5.Tag = "-h"
        Me.LabelX5.Text = "수      량"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX6
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX6.Location = New System.Drawing.Point(6, 150)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(58, 23)
        Me.LabelX6.TabIndex = 18
        Me.LabelX6.Tag = "-h"
        Me.LabelX6.Text = "단      가"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        'txtMyung
        Me.txtMyung.Border.Class = "TextBoxBorder"
        Me.txtMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyung.Location = New System.Drawing.Point(70, 63)
        Me.txtMyung.Name = "txtMyung"
        Me.txtMyung.PreventEnterBeep = True
        Me.txtMyung.Size = New System.Drawing.Size(199, 22)
        Me.txtMyung.TabIndex = 2
        Me.txtMyung.Tag = "-h"
        'LabelX7
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.5!)
        Me.LabelX7.Location = New System.Drawing.Point(6, 237)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(58, 23)
        Me.LabelX7.TabIndex = 19
        Me.LabelX7.Tag = "-h"
        Me.LabelX7.Text = "메      모"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        'txtCode
        Me.txtCode.Border.Class = "TextBoxBorder"
        Me.txtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode.Location = New System.Drawing.Point(70, 6)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PreventEnterBeep = True
        Me.txtCode.Size = New System.Drawing.Size(79, 22)
        Me.txtCode.TabIndex = 0
        Me.txtCode.Tag = "-h"
        'ExpandableSplitter1
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter1.Expandable = False
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(222, 0)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(5, 498)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter1.TabIndex = 159
        Me.ExpandableSplitter1.TabStop = False
        'sprGsm
        Me.sprGsm.AccessibleDescription = "spr, 사용코드, Row 0, Column 0, "
        Me.sprGsm.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprGsm.FocusRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer(2)
        Me.sprGsm.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprGsm.Location = New System.Drawing.Point(0, 0)
        Me.sprGsm.Name = "sprGsm"
        Me.sprGsm.RetainSelectionBlock = False
        Me.sprGsm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGsm_사용코드, Me.sprGsm_사용불가, Me.sprGsm_전체})
        Me.sprGsm.Size = New System.Drawing.Size(222, 498)
        Me.sprGsm.TabIndex = 158
        Me.sprGsm.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.ShowNearby
        Me.sprGsm.TabStripInsertTab = False
        Me.sprGsm.TabStripRatio = 1.0R
        Me.sprGsm.SetActiveViewport(1, -1, -1)
        Me.sprGsm.SetActiveViewport(2, -1, -1)
        'sprGsm_사용코드
        Me.sprGsm_사용코드.Reset()
        Me.sprGsm_사용코드.SheetName = "사용코드"
        Me.sprGsm_사용코드.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm_사용코드.ColumnCount = 3
        Me.sprGsm_사용코드.RowCount = 0
        Me.sprGsm_사용코드.RowHeader.ColumnCount = 0
        Me.sprGsm_사용코드.ActiveColumnIndex = -1
        Me.sprGsm_사용코드.ActiveRowIndex = -1
        Me.sprGsm_사용코드.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.PeachPuff, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, False, False, True, False, True, "ColumnHeaderSunburst", "ColumnHeaderDefaultEnhanced", "ColumnHeaderSunburst", Nothing, "ColumnHeaderSunburst")
        Me.sprGsm_사용코드.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprGsm_사용코드.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.ColumnFooterSheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용코드.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprGsm_사용코드.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprGsm_사용코드.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprGsm_사용코드.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용코드.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_사용코드.Columns.Get(0).Label = "C"
        Me.sprGsm_사용코드.Columns.Get(0).Locked = True
        Me.sprGsm_사용코드.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_사용코드.Columns.Get(0).Width = 15.0!
        Me.sprGsm_사용코드.Columns.Get(1).Border = complexBorder8
        Me.sprGsm_사용코드.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_사용코드.Columns.Get(1).Label = "코드"
        Me.sprGsm_사용코드.Columns.Get(1).Locked = True
        Me.sprGsm_사용코드.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_사용코드.Columns.Get(1).Width = 65.0!
        Me.sprGsm_사용코드.Columns.Get(2).Border = complexBorder9
        Me.sprGsm_사용코드.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_사용코드.Columns.Get(2).Label = "명칭"
        Me.sprGsm_사용코드.Columns.Get(2).Locked = True
        Me.sprGsm_사용코드.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_사용코드.Columns.Get(2).Width = 120.0!
        Me.sprGsm_사용코드.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprGsm_사용코드.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprGsm_사용코드.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm_사용코드.RowHeader.Columns.Default.Resizable = False
        Me.sprGsm_사용코드.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.RowHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용코드.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용코드.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용코드.SheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용코드.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용코드.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용코드.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sprGsm_사용불가
        Me.sprGsm_사용불가.Reset()
        Me.sprGsm_사용불가.SheetName = "사용불가"
        Me.sprGsm_사용불가.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm_사용불가.ColumnCount = 3
        Me.sprGsm_사용불가.RowCount = 0
        Me.sprGsm_사용불가.RowHeader.ColumnCount = 0
        Me.sprGsm_사용불가.ActiveColumnIndex = -1
        Me.sprGsm_사용불가.ActiveRowIndex = -1
        Me.sprGsm_사용불가.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprGsm_사용불가.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.ColumnFooter.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.ColumnFooter.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.ColumnFooterSheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.ColumnFooterSheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용불가.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.ColumnFooterSheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprGsm_사용불가.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprGsm_사용불가.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprGsm_사용불가.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용불가.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.ColumnHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.ColumnHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGsm_사용불가.Columns.Get(0).Label = "C"
        Me.sprGsm_사용불가.Columns.Get(0).Locked = True
        Me.sprGsm_사용불가.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_사용불가.Columns.Get(0).Width = 15.0!
        Me.sprGsm_사용불가.Columns.Get(1).Border = complexBorder10
        Me.sprGsm_사용불가.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_사용불가.Columns.Get(1).Label = "코드"
        Me.sprGsm_사용불가.Columns.Get(1).Locked = True
        Me.sprGsm_사용불가.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_사용불가.Columns.Get(1).Width = 65.0!
        Me.sprGsm_사용불가.Columns.Get(2).Border = complexBorder11
        Me.sprGsm_사용불가.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_사용불가.Columns.Get(2).Label = "명칭"
        Me.sprGsm_사용불가.Columns.Get(2).Locked = True
        Me.sprGsm_사용불가.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_사용불가.Columns.Get(2).Width = 120.0!
        Me.sprGsm_사용불가.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGsm_사용불가.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprGsm_사용불가.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.FilterBar.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.FilterBar.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.FilterBarHeaderHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprGsm_사용불가.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.FilterBarHeaderVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm_사용불가.RowHeader.Columns.Default.Resizable = False
        Me.sprGsm_사용불가.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.RowHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용불가.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.RowHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.RowHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.SheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_사용불가.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_사용불가.SheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_사용불가.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_사용불가.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_사용불가.SheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_사용불가.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprGsm_사용불가.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'sprGsm_전체
        Me.sprGsm_전체.Reset()
        Me.sprGsm_전체.SheetName = "전체"
        Me.sprGsm_전체.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGsm_전체.ColumnCount = 3
        Me.sprGsm_전체.RowCount = 0
        Me.sprGsm_전체.RowHeader.ColumnCount = 0
        Me.sprGsm_전체.ActiveColumnIndex = -1
        Me.sprGsm_전체.ActiveRowIndex = -1
        Me.sprGsm_전체.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.sprGsm_전체.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.ColumnFooter.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.ColumnFooter.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.ColumnFooterSheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.ColumnFooterSheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_전체.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.ColumnFooterSheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprGsm_전체.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprGsm_전체.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprGsm_전체.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_전체.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.ColumnHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.ColumnHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprGsm_전체.Columns.Get(0).Label = "C"
        Me.sprGsm_전체.Columns.Get(0).Locked = True
        Me.sprGsm_전체.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_전체.Columns.Get(0).Width = 15.0!
        Me.sprGsm_전체.Columns.Get(1).Border = complexBorder12
        Me.sprGsm_전체.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_전체.Columns.Get(1).Label = "코드"
        Me.sprGsm_전체.Columns.Get(1).Locked = True
        Me.sprGsm_전체.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_전체.Columns.Get(1).Width = 65.0!
        Me.sprGsm_전체.Columns.Get(2).Border = complexBorder13
        Me.sprGsm_전체.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGsm_전체.Columns.Get(2).Label = "명칭"
        Me.sprGsm_전체.Columns.Get(2).Locked = True
        Me.sprGsm_전체.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprGsm_전체.Columns.Get(2).Width = 120.0!
        Me.sprGsm_전체.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprGsm_전체.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.sprGsm_전체.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.FilterBar.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.FilterBar.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.FilterBarHeaderHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprGsm_전체.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.FilterBarHeaderVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprGsm_전체.RowHeader.Columns.Default.Resizable = False
        Me.sprGsm_전체.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.RowHeader.DefaultStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_전체.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.RowHeader.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.RowHeader.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.SheetCornerHorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGsm_전체.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprGsm_전체.SheetCornerStyle.Parent = "ColumnHeaderSunburst"
        Me.sprGsm_전체.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGsm_전체.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprGsm_전체.SheetCornerVerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Lowered, System.Drawing.Color.PeachPuff)
        Me.sprGsm_전체.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprGsm_전체.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'grpInfo
        Me.grpInfo.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpInfo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grpInfo.Controls.Add(Me.lbl)
        Me.grpInfo.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpInfo.Location = New System.Drawing.Point(0, 498)
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.Size = New System.Drawing.Size(692, 78)
        Me.grpInfo.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpInfo.Style.BackColorGradientAngle = 90
        Me.grpInfo.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpInfo.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInfo.Style.BorderBottomWidth = 1
        Me.grpInfo.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpInfo.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInfo.Style.BorderLeftWidth = 1
        Me.grpInfo.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInfo.Style.BorderRightWidth = 1
        Me.grpInfo.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpInfo.Style.BorderTopWidth = 1
        Me.grpInfo.Style.CornerDiameter = 4
        Me.grpInfo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpInfo.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpInfo.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.grpInfo.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpInfo.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpInfo.TabIndex = 157
        Me.grpInfo.Tag = "-a"
        Me.grpInfo.Text = "안내"
        'lbl
        Me.lbl.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl.Location = New System.Drawing.Point(0, 0)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(686, 53)
        Me.lbl.TabIndex = 0
        Me.lbl.Text = "01:간식비, 02:병원비, 03:기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "분류코드는 기타코드등록의 코드구분 50번에서 등록하세요."
        Me.lbl.WordWrap = True
        'frmFENBETRACodeEnrollment
        Me.ClientSize = New System.Drawing.Size(692, 605)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.75!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(130, 70)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmFENBETRACodeEnrollment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "간식비관리"
        Me.Text = "코드등록"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.sprSub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiJungji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm_사용코드, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm_사용불가, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm_전체, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents grpInfo As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lbl As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents sprGsm As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprGsm_사용코드 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprGsm_사용불가 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprGsm_전체 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprSub As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDanga As mimeVia.MoneyTextboxX
    Friend WithEvents dtiJungji As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblKt50 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMemo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtsMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtsCode As DevComponents.DotNetBar.Controls.TextBoxX
End Class
