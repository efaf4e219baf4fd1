''' <summary>
''' The keyboard of one tab: a TableLayoutPanel whose three rows are TableLayoutPanels of ten btnMA,
''' named as MATabData.ButtonList names them, each with its key's label and its scan code as Tag.
''' </summary>
Public Class tblMA
    Inherits UserControl

    Private Shared ReadOnly KeyLabels As String() = {"Q", "W", "E", "R", "T", "Y", "U", "I", "O", "P",
                                                     "A", "S", "D", "F", "G", "H", "J", "K", "L", ";",
                                                     "Z", "X", "C", "V", "B", "N", "M", ",", ".", "/"}

    ''' <summary>The scan codes of the first key of each row: Q, A and Z.</summary>
    Private Shared ReadOnly RowScanCodes As Integer() = {16, 30, 44}

    Public Sub New()
        Dim keyboard As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 3}
        keyboard.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F))

        For r As Integer = 0 To 2
            keyboard.RowStyles.Add(New RowStyle(SizeType.Percent, 33.33F))
            Dim keyrow As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 10, .RowCount = 1, .Margin = New Padding(0)}
            keyrow.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F))

            For c As Integer = 0 To 9
                keyrow.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 10.0F))
                Dim i As Integer = r * 10 + c
                keyrow.Controls.Add(New btnMA With {.Name = MATabData.ButtonList(i), .LabelKeyText = KeyLabels(i),
                                                    .Tag = CStr(RowScanCodes(r) + c), .Dock = DockStyle.Fill,
                                                    .Margin = New Padding(1)}, c, 0)
            Next
            keyboard.Controls.Add(keyrow, 0, r)
        Next

        Controls.Add(keyboard)
    End Sub

End Class
