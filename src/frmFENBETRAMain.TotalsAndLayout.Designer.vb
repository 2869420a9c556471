Partial Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFENBETRAMain))
        Me.PanelEx4.Controls.Add(Me.LabelX10)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx4.Location = New System.Drawing.Point(0, 269)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(390, 28)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 12
        '
        'txtCsum
        '
        Me.txtCsum.Border.Class = "TextBoxBorder"
        Me.txtCsum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCsum.DisabledBackColor = System.Drawing.Color.White
        Me.txtCsum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtCsum.ForeColor = System.Drawing.Color.Blue
        Me.txtCsum.Location = New System.Drawing.Point(439, 3)
        Me.txtCsum.Name = "txtCsum"
        Me.txtCsum.PreventEnterBeep = True
        Me.txtCsum.Size = New System.Drawing.Size(80, 22)
        Me.txtCsum.TabIndex = 45
        Me.txtCsum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.LabelX13.Location = New System.Drawing.Point(389, 3)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(49, 23)
        Me.LabelX13.TabIndex = 44
        Me.LabelX13.Text = "현재잔고"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtDsum
        '
        Me.txtDsum.Border.Class = "TextBoxBorder"
        Me.txtDsum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDsum.DisabledBackColor = System.Drawing.Color.White
        Me.txtDsum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtDsum.ForeColor = System.Drawing.Color.Blue
        Me.txtDsum.Location = New System.Drawing.Point(303, 3)
        Me.txtDsum.Name = "txtDsum"
        Me.txtDsum.PreventEnterBeep = True
        Me.txtDsum.Size = New System.Drawing.Size(80, 22)
        Me.txtDsum.TabIndex = 43
        Me.txtDsum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.LabelX12.Location = New System.Drawing.Point(264, 3)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(38, 23)
        Me.LabelX12.TabIndex = 42
        Me.LabelX12.Text = "당일계"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtFjango
        '
        Me.txtFjango.Border.Class = "TextBoxBorder"
        Me.txtFjango.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFjango.DisabledBackColor = System.Drawing.Color.White
        Me.txtFjango.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtFjango.ForeColor = System.Drawing.Color.Red
        Me.txtFjango.Location = New System.Drawing.Point(178, 3)
        Me.txtFjango.Name = "txtFjango"
        Me.txtFjango.PreventEnterBeep = True
        Me.txtFjango.Size = New System.Drawing.Size(80, 22)
        Me.txtFjango.TabIndex = 41
        Me.txtFjango.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.LabelX11.Location = New System.Drawing.Point(139, 3)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(38, 23)
        Me.LabelX11.TabIndex = 40
        Me.LabelX11.Text = "전잔고"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtAllSum
        '
        Me.txtAllSum.Border.Class = "TextBoxBorder"
        Me.txtAllSum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAllSum.DisabledBackColor = System.Drawing.Color.White
        Me.txtAllSum.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtAllSum.ForeColor = System.Drawing.Color.Red
        Me.txtAllSum.Location = New System.Drawing.Point(53, 3)
        Me.txtAllSum.Name = "txtAllSum"
        Me.txtAllSum.PreventEnterBeep = True
        Me.txtAllSum.Size = New System.Drawing.Size(80, 22)
        Me.txtAllSum.TabIndex = 39
        Me.txtAllSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.LabelX10.Location = New System.Drawing.Point(3, 3)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(49, 23)
        Me.LabelX10.TabIndex = 35
        Me.LabelX10.Text = "총입금액"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'frmFENBETRAMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 930)
        Me.Controls.Add(Me.IbKumPanel)
        Me.Controls.Add(Me.JikupPanel)
        Me.Controls.Add(Me.Splitter5)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.Splitter4)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Splitter6)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmFENBETRAMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "간식비관리"
        Me.Text = "FENBETRA(병원 간식 관리 프로그램)"
        Me.DockSite1.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar1.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.stabSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stabSearch.ResumeLayout(False)
        Me.SuperTabControlPanel6.ResumeLayout(False)
        CType(Me.DropDownSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDD_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        CType(Me.sprGsm2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm2_코드별, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.SuperTabControlPanel9.ResumeLayout(False)
        CType(Me.sprGsm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGsm_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.ctmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprData_Sheet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGroup.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel1.PerformLayout()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGroup_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.grbChamgo.ResumeLayout(False)
        CType(Me.sprChamgo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprChamgo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IbKumPanel.ResumeLayout(False)
        CType(Me.IbKumSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SheetView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JikupPanel.ResumeLayout(False)
        CType(Me.EntrySheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
