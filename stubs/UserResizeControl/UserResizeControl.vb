' Stand-in for UserResizeControl (an outside WinForms component that rescales a form's controls,
' served by no package registry). Written from the calls in src/, not from the vendor's code.
' The designers only set its properties and no code calls it, so it keeps them and stays hidden;
' the forms lay themselves out by docking and anchors.
Namespace UserResizeControl

    Public Class UserResizeControl
        Inherits Control

        Public Sub New()
            Visible = False
        End Sub

        Public Property Parent_Form As Form
        Public Property TopLevelSize As Size
        Public Property UseCtrlResize As Boolean
        Public Property _Combobox_DropDownWidth As Boolean
        Public Property _MaxLength_Replace_ToByte As Boolean
        Public Property _SelectAllOption As Boolean
        Public Property _Spread_DropDownWidth As Boolean
    End Class

End Namespace
