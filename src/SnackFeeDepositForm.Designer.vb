<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SnackFeeDepositForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SnackFeeDepositForm))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtKumak = New mimeVia.MoneyTextboxX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdPrint = New DevComponents.DotNetBar.ButtonX()
        Me.txtBohoja = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkTong = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optSunap1 = New System.Windows.Forms.RadioButton()
        Me.optCard = New System.Windows.Forms.RadioButton()
        Me.optCash = New System.Windows.Forms.RadioButton()
        Me.cmbKwange = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ProcessDateInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.DepositHeaderLabel = New DevComponents.DotNetBar.LabelX()
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtCheroriUser = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ProcessDateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.txtCheroriUser)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.txtKumak)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.Controls.Add(Me.LabelX8)
        Me.PanelEx1.Controls.Add(Me.cmdExit)
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdDelete)
        Me.PanelEx1.Controls.Add(Me.cmdPrint)
        Me.PanelEx1.Controls.Add(Me.txtBohoja)
        Me.PanelEx1.Controls.Add(Me.txtSuName)
        Me.PanelEx1.Controls.Add(Me.txtChart)
        Me.PanelEx1.Controls.Add(Me.txtDup)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.cmbKwange)
        Me.PanelEx1.Controls.Add(Me.ProcessDateInput)
        Me.PanelEx1.Controls.Add(Me.cmbGubun)
        Me.PanelEx1.Controls.Add(Me.LabelX7)
        Me.PanelEx1.Controls.Add(Me.LabelX6)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.DepositHeaderLabel)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(306, 334)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 8
        '
        'txtKumak
        '
        Me.txtKumak.Border.Class = "TextBoxBorder"
        Me.txtKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtKumak.Location = New System.Drawing.Point(70, 252)
        Me.txtKumak.MaxLength = 38
        Me.txtKumak.Name = "txtKumak"
        Me.txtKumak.PreventEnterBeep = True
        Me.txtKumak.Size = New System.Drawing.Size(131, 22)
        Me.txtKumak.TabIndex = 3
        Me.txtKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdSave.Location = New System.Drawing.Point(217, 37)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(74, 30)
        Me.cmdSave.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 5
        Me.cmdSave.Tag = "저장"
        Me.cmdSave.Text = "저장&S"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(3, 252)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(61, 22)
        Me.LabelX8.TabIndex = 138
        Me.LabelX8.Text = "입금금액"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdExit.Location = New System.Drawing.Point(217, 130)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(74, 30)
        Me.cmdExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "종료&E"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdCancel.Location = New System.Drawing.Point(217, 99)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(74, 30)
        Me.cmdCancel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "취소&C"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdDelete.Location = New System.Drawing.Point(217, 68)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(74, 30)
        Me.cmdDelete.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 6
        Me.cmdDelete.Tag = "삭제"
        Me.cmdDelete.Text = "삭제&D"
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdPrint.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdPrint.Location = New System.Drawing.Point(217, 6)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(74, 30)
        Me.cmdPrint.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdPrint.Symbol = "59565"
        Me.cmdPrint.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.cmdPrint.SymbolSize = 15.0!
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Tag = "인쇄"
        Me.cmdPrint.Text = "출력&P"
        '
        'txtBohoja
        '
        Me.txtBohoja.Border.Class = "TextBoxBorder"
        Me.txtBohoja.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBohoja.Location = New System.Drawing.Point(70, 176)
        Me.txtBohoja.Name = "txtBohoja"
        Me.txtBohoja.PreventEnterBeep = True
        Me.txtBohoja.Size = New System.Drawing.Size(131, 22)
        Me.txtBohoja.TabIndex = 2
        '
        'txtSuName
        '
        Me.txtSuName.Border.Class = "TextBoxBorder"
        Me.txtSuName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuName.Location = New System.Drawing.Point(70, 119)
        Me.txtSuName.Name = "txtSuName"
        Me.txtSuName.PreventEnterBeep = True
        Me.txtSuName.ReadOnly = True
        Me.txtSuName.Size = New System.Drawing.Size(131, 22)
        Me.txtSuName.TabIndex = 131
        Me.txtSuName.TabStop = False
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(70, 91)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(72, 22)
        Me.txtChart.TabIndex = 130
        Me.txtChart.TabStop = False
        '
        'txtDup
        '
        Me.txtDup.Border.Class = "TextBoxBorder"
        Me.txtDup.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDup.Location = New System.Drawing.Point(70, 34)
        Me.txtDup.Name = "txtDup"
        Me.txtDup.PreventEnterBeep = True
        Me.txtDup.ReadOnly = True
        Me.txtDup.Size = New System.Drawing.Size(46, 22)
        Me.txtDup.TabIndex = 129
        Me.txtDup.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkTong)
        Me.GroupBox1.Controls.Add(Me.optSunap1)
        Me.GroupBox1.Controls.Add(Me.optCard)
        Me.GroupBox1.Controls.Add(Me.optCash)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 202)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 44)
        Me.GroupBox1.TabIndex = 300
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "결제방법"
        '
        'chkTong
        '
        Me.chkTong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTong.Location = New System.Drawing.Point(57, 18)
        Me.chkTong.Name = "chkTong"
        Me.chkTong.Size = New System.Drawing.Size(75, 23)
        Me.chkTong.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkTong.TabIndex = 3
        Me.chkTong.Text = "통장입금"
        '
        'optSunap1
        '
        Me.optSunap1.AutoSize = True
        Me.optSunap1.Location = New System.Drawing.Point(210, 21)
        Me.optSunap1.Name = "optSunap1"
        Me.optSunap1.Size = New System.Drawing.Size(51, 17)
        Me.optSunap1.TabIndex = 2
        Me.optSunap1.Text = "대체"
        Me.optSunap1.UseVisualStyleBackColor = True
        '
        'optCard
        '
        Me.optCard.AutoSize = True
        Me.optCard.Location = New System.Drawing.Point(153, 21)
        Me.optCard.Name = "optCard"
        Me.optCard.Size = New System.Drawing.Size(51, 17)
        Me.optCard.TabIndex = 1
        Me.optCard.Text = "카드"
        Me.optCard.UseVisualStyleBackColor = True
        '
        'optCash
        '
        Me.optCash.AutoSize = True
        Me.optCash.Checked = True
        Me.optCash.Location = New System.Drawing.Point(6, 21)
        Me.optCash.Name = "optCash"
        Me.optCash.Size = New System.Drawing.Size(141, 17)
        Me.optCash.TabIndex = 0
        Me.optCash.TabStop = True
        Me.optCash.Text = "현금(                    )"
        Me.optCash.UseVisualStyleBackColor = True
        '
        'cmbKwange
        '
        Me.cmbKwange.DisplayMember = "Text"
        Me.cmbKwange.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbKwange.FormattingEnabled = True
        Me.cmbKwange.ItemHeight = 17
        Me.cmbKwange.Location = New System.Drawing.Point(70, 147)
        Me.cmbKwange.Name = "cmbKwange"
        Me.cmbKwange.Size = New System.Drawing.Size(131, 23)
        Me.cmbKwange.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbKwange.TabIndex = 1
        '
        'ProcessDateInput
        '
        Me.ProcessDateInput.AllowEmptyState = False
        Me.ProcessDateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ProcessDateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProcessDateInput.ButtonCustom.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.ProcessDateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.ProcessDateInput.ButtonDropDown.Visible = True
        Me.ProcessDateInput.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.ProcessDateInput.InputHorizontalAlignment = CType(1, DevComponents.Editors.eHorizontalAlignment)
        Me.ProcessDateInput.IsPopupCalendarOpen = False
        Me.ProcessDateInput.Location = New System.Drawing.Point(70, 62)
        Me.ProcessDateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProcessDateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.ProcessDateInput.MonthCalendar.ClearButtonVisible = True
        Me.ProcessDateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.ProcessDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ProcessDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.ProcessDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ProcessDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ProcessDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ProcessDateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProcessDateInput.MonthCalendar.DisplayMonth = New Date(2016, 11, 1, 0, 0, 0, 0)
        Me.ProcessDateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ProcessDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ProcessDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ProcessDateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProcessDateInput.MonthCalendar.TodayButtonVisible = True
        Me.ProcessDateInput.Name = "ProcessDateInput"
        Me.ProcessDateInput.Size = New System.Drawing.Size(131, 23)
        Me.ProcessDateInput.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.ProcessDateInput.TabIndex = 10
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 17
        Me.cmbGubun.Location = New System.Drawing.Point(70, 6)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(131, 23)
        Me.cmbGubun.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmbGubun.TabIndex = 9
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(3, 176)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(61, 22)
        Me.LabelX7.TabIndex = 120
        Me.LabelX7.Text = "영 수 인"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(3, 147)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(61, 23)
        Me.LabelX6.TabIndex = 119
        Me.LabelX6.Text = "관      계"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(3, 119)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(61, 22)
        Me.LabelX5.TabIndex = 118
        Me.LabelX5.Text = "수진자명"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(3, 91)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(61, 22)
        Me.LabelX4.TabIndex = 117
        Me.LabelX4.Text = "차트번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(3, 62)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(61, 23)
        Me.LabelX3.TabIndex = 116
        Me.LabelX3.Text = "처리일자"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 34)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(61, 22)
        Me.LabelX2.TabIndex = 115
        Me.LabelX2.Text = "일련번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'DepositHeaderLabel
        '
        Me.DepositHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DepositHeaderLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DepositHeaderLabel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DepositHeaderLabel.Location = New System.Drawing.Point(3, 6)
        Me.DepositHeaderLabel.Name = "DepositHeaderLabel"
        Me.DepositHeaderLabel.Size = New System.Drawing.Size(61, 22)
        Me.DepositHeaderLabel.TabIndex = 114
        Me.DepositHeaderLabel.Text = "입금하기"
        Me.DepositHeaderLabel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = True
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = True
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(306, 334)
        Me.UserResizeControl1.TabIndex = 12
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.Tag = "-a"
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(306, 334)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 280)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(61, 22)
        Me.LabelX1.TabIndex = 302
        Me.LabelX1.Text = "처 리 자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtCheroriUser
        '
        Me.txtCheroriUser.Border.Class = "TextBoxBorder"
        Me.txtCheroriUser.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCheroriUser.Location = New System.Drawing.Point(70, 280)
        Me.txtCheroriUser.Name = "txtCheroriUser"
        Me.txtCheroriUser.PreventEnterBeep = True
        Me.txtCheroriUser.ReadOnly = True
        Me.txtCheroriUser.Size = New System.Drawing.Size(131, 22)
        Me.txtCheroriUser.TabIndex = 303
        Me.txtCheroriUser.TabStop = False
        '
        'SnackFeeDepositForm
        '
        Me.ClientSize = New System.Drawing.Size(306, 334)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "SnackFeeDepositForm"
        Me.Tag = "간식비관리"
        Me.Text = "입금"
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ProcessDateInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DepositHeaderLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBohoja As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSuName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDup As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optCash As System.Windows.Forms.RadioButton
    Friend WithEvents cmbKwange As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ProcessDateInput As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkTong As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optSunap1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCard As System.Windows.Forms.RadioButton
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents txtKumak As MoneyTextboxX
    Friend WithEvents txtCheroriUser As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
