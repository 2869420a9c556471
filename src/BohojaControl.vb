''' <summary>
''' The patient's two guardians, name and phone each, from the latest admission (it) of the chart.
''' </summary>
Public Class BohojaControl
    Inherits UserControl

    ''' <summary>
    ''' Holds one guardian's name and phone as plain text. GetBohojaTuple fills it from the text
    ''' boxes, and a missing value stays as an empty string.
    ''' </summary>
    Public Class Bohoja
        Public name As String = ""
        Public tel As String = ""
    End Class

    ''' <summary>
    ''' Each array has two slots, 0 and 1, one per guardian. The constructor fills them, so LoadList
    ''' and Clear must not run before it.
    ''' </summary>
    Private ReadOnly txtName(1) As TextBox
    Private ReadOnly txtTel(1) As TextBox

    ''' <summary>
    ''' Each guardian gets a row 28 pixels below the one before it: the label, then a name box, then
    ''' a phone box.
    ''' </summary>
    Public Sub New()
        For i As Integer = 0 To 1
            Controls.Add(New Label With {.Text = "보호자" & (i + 1), .Location = New Point(2, 6 + i * 28), .AutoSize = True})
            txtName(i) = New TextBox With {.Location = New Point(60, 3 + i * 28), .Width = 80}
            txtTel(i) = New TextBox With {.Location = New Point(145, 3 + i * 28), .Width = 115}
            Controls.Add(txtName(i))
            Controls.Add(txtTel(i))
        Next
    End Sub

    Public Sub LoadList(ByVal Chart As String)
        ' The boxes are cleared first, so a chart with no admission row shows blanks instead of
        ' the previous patient's guardians.
        Clear()
        Dim dt As DataTable = ParamSelect(" SELECT it_guardianname, it_guardiantel, it_guardianname2, it_guardiantel2 FROM it " &
                                          " WHERE it_chart = @chart ORDER BY it_ibymd DESC LIMIT 1 ", "@chart", Chart)
        If dt.Rows.Count = 0 Then Exit Sub
        For i As Integer = 0 To 1
            ' The query columns come in pairs. For i = 0 that is columns 0 and 1, and for i = 1 it
            ' is columns 2 and 3. Appending "" turns a DBNull into empty text.
            txtName(i).Text = dt.Rows(0)(i * 2) & ""
            txtTel(i).Text = dt.Rows(0)(i * 2 + 1) & ""
        Next
    End Sub

    Public Sub Clear()
        For i As Integer = 0 To 1
            txtName(i).Text = ""
            txtTel(i).Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Reads the boxes as they are now, so any edits the user typed are returned.
    ''' </summary>
    Public Function GetBohojaTuple() As Tuple(Of Bohoja, Bohoja)
        Return Tuple.Create(New Bohoja With {.name = txtName(0).Text, .tel = txtTel(0).Text},
                            New Bohoja With {.name = txtName(1).Text, .tel = txtTel(1).Text})
    End Function
End Class
