' Designer-managed half of a partial Windows form built on the DotNetBar OfficeForm, declaring its
' spreadsheet grids, tab panels, text boxes, list box, combo box and bar items as fields.
' Declaring them WithEvents lets event handlers bind to them through Handles clauses. Dispose
' frees the components container before handing off to the base form. Two plain fields carry form
' state, with FormLoadChk private and LoadingHwnd visible across the assembly.
Imports pelnodexModCommon.CommonModule
Imports pelnodexModComSpread.CommonSpread
Imports pelnodexModComSpread.cComboClass
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.Editors.DateTimeAdv

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFENBETRAMain
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose still runs and releases the form's handle even if
        ' disposing the components container throws.
        Try
            ' When disposing is False (finalizer path) managed components are left alone, and
            ' components stays Nothing if no container-hosted component was ever added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid views, tab items, panels and input boxes are WithEvents fields, so handlers attach and
    ''' detach automatically whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents sprDD_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel9 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents txtGsmMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtGsmCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprGsm As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprGsm_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprGsm_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents cmdNext As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprCal As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCal_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnLineAllDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprGsm2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprGsm2_코드별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbxGsm As DevComponents.DotNetBar.ListBoxAdv
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents cmbGsm As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtGsmSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ExplorerBarGroupItem5 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents chk과거력설정 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn현재잔고조회 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' This field's type comes from the mimeVia namespace rather than a library, so its events and
    ''' members are defined by that type.
    ''' </summary>
    Friend WithEvents BohojaControl1 As mimeVia.BohojaControl

    ''' <summary>
    ''' Starts as False by default until code assigns it.
    ''' </summary>
    Private FormLoadChk As Boolean
    ''' <summary>
    ''' Friend, so any code in the same assembly can read or set it; starts at 0 by default.
    ''' </summary>
    Friend LoadingHwnd As Integer
End Class
