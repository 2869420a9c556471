''' <summary>
''' A TextBoxX for amounts: shows thousands separators while keeping Text readable by CDbl and
''' IsNumeric. An empty text and a leading "-" are allowed.
''' </summary>
Public Class MoneyTextboxX
    Inherits DevComponents.DotNetBar.Controls.TextBoxX

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse (e.KeyChar = "-"c AndAlso SelectionStart = 0)) Then e.Handled = True
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        Dim Digits As String = Replace(Text, ",", "")
        If IsNumeric(Digits) AndAlso Digits <> "-" Then
            Dim Shown As String = CDec(Digits).ToString("#,##0")
            If Shown <> Text Then
                Dim FromEnd As Integer = Text.Length - SelectionStart
                Text = Shown
                SelectionStart = Math.Max(0, Text.Length - FromEnd)
                Exit Sub
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub
End Class
