Partial Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Thin), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Me.sprData_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(0).Label = "C"
        Me.sprData_Sheet1.Columns.Get(0).Locked = False
        Me.sprData_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprData_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprData_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprData_Sheet1.Columns.Get(1).Locked = True
        Me.sprData_Sheet1.Columns.Get(1).Tag = "병실"
        Me.sprData_Sheet1.Columns.Get(1).Width = 85.0!
        Me.sprData_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(2).Label = "차트"
        Me.sprData_Sheet1.Columns.Get(2).Locked = True
        Me.sprData_Sheet1.Columns.Get(2).Tag = "차트"
        Me.sprData_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprData_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.sprData_Sheet1.Columns.Get(3).Locked = True
        Me.sprData_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.sprData_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprData_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(4).Label = "성"
        Me.sprData_Sheet1.Columns.Get(4).Locked = True
        Me.sprData_Sheet1.Columns.Get(4).Tag = "성"
        Me.sprData_Sheet1.Columns.Get(4).Width = 24.0!
        Me.sprData_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(5).Label = "나이"
        Me.sprData_Sheet1.Columns.Get(5).Locked = True
        Me.sprData_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprData_Sheet1.Columns.Get(5).Width = 37.0!
        Me.sprData_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(6).Label = "생년월일"
        Me.sprData_Sheet1.Columns.Get(6).Locked = True
        Me.sprData_Sheet1.Columns.Get(6).Tag = "생년월일"
        Me.sprData_Sheet1.Columns.Get(6).Width = 75.0!
        Me.sprData_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet1.Columns.Get(7).Label = "입원일자"
        Me.sprData_Sheet1.Columns.Get(7).Locked = True
        Me.sprData_Sheet1.Columns.Get(7).Tag = "입원일자"
        Me.sprData_Sheet1.Columns.Get(7).Width = 75.0!
        Me.sprData_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.DefaultStyle.Locked = False
        Me.sprData_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprData_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprData_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprData_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprData_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprData_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprData_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprData_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprData_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprData_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet1.SheetCornerStyle.Locked = False
        Me.sprData_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprData_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprData_Sheet2.Reset()
        Me.sprData_Sheet2.SheetName = "병실별조회"
        Me.sprData_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprData_Sheet2.ColumnCount = 10
        Me.sprData_Sheet2.RowHeader.ColumnCount = 0
        Me.sprData_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprData_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprData_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprData_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "C"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "이름"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "차트"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "성"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "나이"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "생년월일"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "입원일자"
        Me.sprData_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "병동Chk"
        Me.sprData_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprData_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprData_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.Columns.Get(0).Border = ComplexBorder1
        Me.sprData_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet2.Columns.Get(0).Label = "구분"
        Me.sprData_Sheet2.Columns.Get(0).Locked = False
        Me.sprData_Sheet2.Columns.Get(0).Tag = "구분"
        Me.sprData_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(0).Width = 25.0!
        Me.sprData_Sheet2.Columns.Get(1).Border = ComplexBorder1
        Me.sprData_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet2.Columns.Get(1).Label = "병실"
        Me.sprData_Sheet2.Columns.Get(1).Locked = False
        Me.sprData_Sheet2.Columns.Get(1).Tag = "병실"
        Me.sprData_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(1).Width = 25.0!
        Me.sprData_Sheet2.Columns.Get(2).Border = ComplexBorder1
        Me.sprData_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(2).Locked = False
        Me.sprData_Sheet2.Columns.Get(2).Tag = "C"
        Me.sprData_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(2).Width = 20.0!
        Me.sprData_Sheet2.Columns.Get(3).Border = ComplexBorder2
        Me.sprData_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet2.Columns.Get(3).Label = "이름"
        Me.sprData_Sheet2.Columns.Get(3).Locked = True
        Me.sprData_Sheet2.Columns.Get(3).Tag = "이름"
        Me.sprData_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(3).Width = 150.0!
        Me.sprData_Sheet2.Columns.Get(4).Border = ComplexBorder2
        Me.sprData_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(4).Label = "차트"
        Me.sprData_Sheet2.Columns.Get(4).Locked = True
        Me.sprData_Sheet2.Columns.Get(4).Tag = "차트"
        Me.sprData_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(4).Width = 75.0!
        Me.sprData_Sheet2.Columns.Get(5).Border = ComplexBorder2
        Me.sprData_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(5).Label = "성"
        Me.sprData_Sheet2.Columns.Get(5).Locked = True
        Me.sprData_Sheet2.Columns.Get(5).Tag = "성"
        Me.sprData_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(5).Width = 24.0!
        Me.sprData_Sheet2.Columns.Get(6).Border = ComplexBorder2
        Me.sprData_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(6).Label = "나이"
        Me.sprData_Sheet2.Columns.Get(6).Locked = True
        Me.sprData_Sheet2.Columns.Get(6).Tag = "나이"
        Me.sprData_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(6).Width = 37.0!
        Me.sprData_Sheet2.Columns.Get(7).Border = ComplexBorder2
        Me.sprData_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(7).Label = "생년월일"
        Me.sprData_Sheet2.Columns.Get(7).Locked = True
        Me.sprData_Sheet2.Columns.Get(7).Tag = "생년월일"
        Me.sprData_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(7).Width = 75.0!
        Me.sprData_Sheet2.Columns.Get(8).Border = ComplexBorder1
        Me.sprData_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(8).Label = "입원일자"
        Me.sprData_Sheet2.Columns.Get(8).Locked = True
        Me.sprData_Sheet2.Columns.Get(8).Tag = "입원일자"
        Me.sprData_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(8).Width = 75.0!
        Me.sprData_Sheet2.Columns.Get(9).Border = ComplexBorder2
        Me.sprData_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.Columns.Get(9).Label = "병동Chk"
        Me.sprData_Sheet2.Columns.Get(9).Locked = True
        Me.sprData_Sheet2.Columns.Get(9).Tag = "병동Chk"
        Me.sprData_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet2.DefaultStyle.Locked = False
        Me.sprData_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprData_Sheet2.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprData_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprData_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprData_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprData_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprData_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprData_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprData_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprData_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprData_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprData_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet2.SheetCornerStyle.Locked = False
        Me.sprData_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprData_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet2.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprData_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprData_Sheet3.Reset()
        Me.sprData_Sheet3.SheetName = "당일현황"
        Me.sprData_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprData_Sheet3.ColumnCount = 8
        Me.sprData_Sheet3.RowCount = 10
        Me.sprData_Sheet3.RowHeader.ColumnCount = 0
        Me.sprData_Sheet3.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprData_Sheet3.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet3.ColumnFooter.DefaultStyle.Locked = False
        Me.sprData_Sheet3.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprData_Sheet3.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet3.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 2).Value = "병실"
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 5).Value = "생년월일"
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 6).Value = "입원일자"
        Me.sprData_Sheet3.ColumnHeader.Cells.Get(0, 7).Value = "구분"
        Me.sprData_Sheet3.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet3.ColumnHeader.DefaultStyle.Locked = False
        Me.sprData_Sheet3.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprData_Sheet3.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet3.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.Columns.Get(0).Border = ComplexBorder2
        Me.sprData_Sheet3.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(0).Label = "차트번호"
        Me.sprData_Sheet3.Columns.Get(0).Tag = "차트번호"
        Me.sprData_Sheet3.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(0).Width = 70.0!
        Me.sprData_Sheet3.Columns.Get(1).Border = ComplexBorder2
        Me.sprData_Sheet3.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprData_Sheet3.Columns.Get(1).Label = "수진자명"
        Me.sprData_Sheet3.Columns.Get(1).Locked = True
        Me.sprData_Sheet3.Columns.Get(1).Tag = "수진자명"
        Me.sprData_Sheet3.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(1).Width = 85.0!
        Me.sprData_Sheet3.Columns.Get(2).Border = ComplexBorder2
        Me.sprData_Sheet3.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(2).Label = "병실"
        Me.sprData_Sheet3.Columns.Get(2).Locked = True
        Me.sprData_Sheet3.Columns.Get(2).Tag = "병실"
        Me.sprData_Sheet3.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(2).Width = 76.0!
        Me.sprData_Sheet3.Columns.Get(3).Border = ComplexBorder2
        Me.sprData_Sheet3.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(3).Label = "성"
        Me.sprData_Sheet3.Columns.Get(3).Locked = True
        Me.sprData_Sheet3.Columns.Get(3).Tag = "성"
        Me.sprData_Sheet3.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(3).Width = 24.0!
        Me.sprData_Sheet3.Columns.Get(4).Border = ComplexBorder2
        Me.sprData_Sheet3.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(4).Label = "나이"
        Me.sprData_Sheet3.Columns.Get(4).Locked = True
        Me.sprData_Sheet3.Columns.Get(4).Tag = "나이"
        Me.sprData_Sheet3.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(4).Width = 37.0!
        Me.sprData_Sheet3.Columns.Get(5).Border = ComplexBorder2
        Me.sprData_Sheet3.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(5).Label = "생년월일"
        Me.sprData_Sheet3.Columns.Get(5).Locked = True
        Me.sprData_Sheet3.Columns.Get(5).Tag = "생년월일"
        Me.sprData_Sheet3.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(5).Width = 75.0!
        Me.sprData_Sheet3.Columns.Get(6).Border = ComplexBorder2
        Me.sprData_Sheet3.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(6).Label = "입원일자"
        Me.sprData_Sheet3.Columns.Get(6).Locked = True
        Me.sprData_Sheet3.Columns.Get(6).Tag = "입원일자"
        Me.sprData_Sheet3.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(6).Width = 75.0!
        Me.sprData_Sheet3.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(7).Label = "구분"
        Me.sprData_Sheet3.Columns.Get(7).Tag = "구분"
        Me.sprData_Sheet3.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.Columns.Get(7).Width = 65.0!
        Me.sprData_Sheet3.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet3.DefaultStyle.Locked = False
        Me.sprData_Sheet3.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprData_Sheet3.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet3.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet3.FilterBar.DefaultStyle.Locked = False
        Me.sprData_Sheet3.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprData_Sheet3.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet3.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprData_Sheet3.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprData_Sheet3.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprData_Sheet3.FilterBarHeaderStyle.Locked = False
        Me.sprData_Sheet3.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprData_Sheet3.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprData_Sheet3.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.RowHeader.Columns.Default.Resizable = False
        Me.sprData_Sheet3.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet3.RowHeader.DefaultStyle.Locked = False
        Me.sprData_Sheet3.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprData_Sheet3.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet3.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprData_Sheet3.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprData_Sheet3.SheetCornerStyle.Locked = False
        Me.sprData_Sheet3.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprData_Sheet3.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprData_Sheet3.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.sprData_Sheet3.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprData_Sheet3.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter3.Location = New System.Drawing.Point(390, 0)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 288)
        Me.Splitter3.TabIndex = 234
        Me.Splitter3.TabStop = False
        '
        'tabGroup
        '
        Me.tabGroup.ControlBox.CloseBox.Name = ""
        Me.tabGroup.ControlBox.MenuBox.Name = ""
        Me.tabGroup.ControlBox.Name = ""
        Me.tabGroup.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabGroup.ControlBox.MenuBox, Me.tabGroup.ControlBox.CloseBox})
        Me.tabGroup.ControlBox.Visible = False
        Me.tabGroup.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabGroup.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabGroup.Dock = System.Windows.Forms.DockStyle.Right
        Me.tabGroup.Location = New System.Drawing.Point(393, 0)
        Me.tabGroup.Name = "tabGroup"
        Me.tabGroup.ReorderTabsEnabled = False
        Me.tabGroup.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabGroup.SelectedTabIndex = 0
        Me.tabGroup.Size = New System.Drawing.Size(275, 288)
        Me.tabGroup.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabGroup.TabIndex = 233
        Me.tabGroup.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.tabGroup.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.BohojaControl1)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX2)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtBirthday)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtSuName)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtTel)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtChart)
        Me.SuperTabControlPanel1.Controls.Add(Me.optIb)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX14)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX7)
        Me.SuperTabControlPanel1.Controls.Add(Me.optTe)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtSexAge)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX6)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtBs)
        Me.SuperTabControlPanel1.Controls.Add(Me.txtIbYmd)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX5)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX3)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(275, 260)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'BohojaControl1
        '
        Me.BohojaControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BohojaControl1.Location = New System.Drawing.Point(2, 154)
        Me.BohojaControl1.Name = "BohojaControl1"
        Me.BohojaControl1.Size = New System.Drawing.Size(270, 103)
        Me.BohojaControl1.TabIndex = 20
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.LabelX2.Location = New System.Drawing.Point(3, 5)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(80, 21)
        Me.LabelX2.TabIndex = 137
        Me.LabelX2.Text = "차트번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBirthday
        '
        Me.txtBirthday.Border.Class = "TextBoxBorder"
        Me.txtBirthday.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBirthday.DisabledBackColor = System.Drawing.Color.White
        Me.txtBirthday.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtBirthday.Location = New System.Drawing.Point(138, 55)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.PreventEnterBeep = True
        Me.txtBirthday.ReadOnly = True
        Me.txtBirthday.Size = New System.Drawing.Size(110, 21)
        Me.txtBirthday.TabIndex = 159
        '
        'txtSuName
        '
        Me.txtSuName.Border.Class = "TextBoxBorder"
        Me.txtSuName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuName.DisabledBackColor = System.Drawing.Color.White
        Me.txtSuName.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtSuName.Location = New System.Drawing.Point(89, 30)
        Me.txtSuName.Name = "txtSuName"
        Me.txtSuName.PreventEnterBeep = True
        Me.txtSuName.ReadOnly = True
        Me.txtSuName.Size = New System.Drawing.Size(110, 21)
        Me.txtSuName.TabIndex = 143
        '
        'txtTel
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.DisabledBackColor = System.Drawing.Color.White
        Me.txtTel.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtTel.Location = New System.Drawing.Point(89, 80)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(110, 21)
        Me.txtTel.TabIndex = 144
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.DisabledBackColor = System.Drawing.Color.White
        Me.txtChart.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtChart.Location = New System.Drawing.Point(89, 5)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(110, 21)
        Me.txtChart.TabIndex = 142
        '
        'optIb
        '
        Me.optIb.AutoSize = True
        Me.optIb.BackColor = System.Drawing.Color.Transparent
        Me.optIb.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.optIb.Location = New System.Drawing.Point(205, 8)
        Me.optIb.Name = "optIb"
        Me.optIb.Size = New System.Drawing.Size(56, 15)
        Me.optIb.TabIndex = 145
        Me.optIb.Text = "입원중"
        Me.optIb.UseVisualStyleBackColor = False
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.LabelX14.Location = New System.Drawing.Point(3, 55)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(80, 21)
        Me.LabelX14.TabIndex = 156
        Me.LabelX14.Text = "성/나이/생일"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.LabelX7.Location = New System.Drawing.Point(3, 80)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(80, 21)
        Me.LabelX7.TabIndex = 141
        Me.LabelX7.Text = "환자전화번호"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optTe
        '
        Me.optTe.AutoSize = True
        Me.optTe.BackColor = System.Drawing.Color.Transparent
        Me.optTe.Font = New System.Drawing.Font("돋움", 8.0!)
        Me.optTe.Location = New System.Drawing.Point(205, 29)
        Me.optTe.Name = "optTe"
        Me.optTe.Size = New System.Drawing.Size(45, 15)
        Me.optTe.TabIndex = 146
        Me.optTe.Text = "퇴원"
        Me.optTe.UseVisualStyleBackColor = False
        '
        'txtSexAge
        '
        Me.txtSexAge.Border.Class = "TextBoxBorder"
        Me.txtSexAge.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSexAge.DisabledBackColor = System.Drawing.Color.White
        Me.txtSexAge.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtSexAge.Location = New System.Drawing.Point(89, 55)
        Me.txtSexAge.Name = "txtSexAge"
        Me.txtSexAge.PreventEnterBeep = True
        Me.txtSexAge.ReadOnly = True
        Me.txtSexAge.Size = New System.Drawing.Size(43, 21)
        Me.txtSexAge.TabIndex = 158
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.LabelX6.Location = New System.Drawing.Point(3, 130)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(80, 21)
        Me.LabelX6.TabIndex = 140
        Me.LabelX6.Text = "병      실"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtBs
        '
        Me.txtBs.Border.Class = "TextBoxBorder"
        Me.txtBs.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBs.DisabledBackColor = System.Drawing.Color.White
        Me.txtBs.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtBs.Location = New System.Drawing.Point(89, 130)
        Me.txtBs.Name = "txtBs"
        Me.txtBs.PreventEnterBeep = True
        Me.txtBs.ReadOnly = True
        Me.txtBs.Size = New System.Drawing.Size(110, 21)
        Me.txtBs.TabIndex = 148
        '
        'txtIbYmd
        '
        Me.txtIbYmd.Border.Class = "TextBoxBorder"
        Me.txtIbYmd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbYmd.DisabledBackColor = System.Drawing.Color.White
        Me.txtIbYmd.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.txtIbYmd.Location = New System.Drawing.Point(89, 105)
        Me.txtIbYmd.Name = "txtIbYmd"
        Me.txtIbYmd.PreventEnterBeep = True
        Me.txtIbYmd.ReadOnly = True
        Me.txtIbYmd.Size = New System.Drawing.Size(110, 21)
        Me.txtIbYmd.TabIndex = 153
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.LabelX5.Location = New System.Drawing.Point(3, 105)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(80, 21)
        Me.LabelX5.TabIndex = 139
        Me.LabelX5.Text = "입원일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.LabelX3.Location = New System.Drawing.Point(3, 30)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(80, 21)
        Me.LabelX3.TabIndex = 138
        Me.LabelX3.Text = "수진자명"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "환자정보"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.sprGroup)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(275, 260)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'sprGroup
        '
        Me.sprGroup.AccessibleDescription = "sprGroup, Sheet1, Row 0, Column 0, "
        Me.sprGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprGroup.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprGroup.Location = New System.Drawing.Point(0, 0)
        Me.sprGroup.Name = "sprGroup"
        Me.sprGroup.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprGroup_Sheet1})
        Me.sprGroup.Size = New System.Drawing.Size(275, 260)
        Me.sprGroup.TabIndex = 74
        '
        'sprGroup_Sheet1
        '
        Me.sprGroup_Sheet1.Reset()
        Me.sprGroup_Sheet1.SheetName = "Sheet1"
        Me.sprGroup_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprGroup_Sheet1.ColumnCount = 3
        Me.sprGroup_Sheet1.RowCount = 0
        Me.sprGroup_Sheet1.ActiveColumnIndex = -1
        Me.sprGroup_Sheet1.ActiveRowIndex = -1
        Me.sprGroup_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprGroup_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGroup_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprGroup_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprGroup_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGroup_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트"
        Me.sprGroup_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprGroup_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "입원일자"
        Me.sprGroup_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprGroup_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGroup_Sheet1.Columns.Get(0).Label = "차트"
        Me.sprGroup_Sheet1.Columns.Get(0).Width = 65.0!
        Me.sprGroup_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGroup_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprGroup_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprGroup_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprGroup_Sheet1.Columns.Get(2).Label = "입원일자"
        Me.sprGroup_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprGroup_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.DefaultStyle.Locked = False
        Me.sprGroup_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprGroup_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprGroup_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprGroup_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprGroup_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprGroup_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprGroup_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprGroup_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprGroup_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprGroup_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
    End Sub
End Class
