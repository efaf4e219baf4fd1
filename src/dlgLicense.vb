''' <summary>
''' A modal dialog that displays the license text from the project resources. OK closes it with an
''' OK result, and when it has an owner it takes on the owner's TopMost setting.
''' </summary>
Public Class dlgLicense

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgLicense_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        TextBox1.Text = My.Resources.license
    End Sub

    Private Sub dlgLicense_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Me.Owner IsNot Nothing Then
            Me.TopMost = Me.Owner.TopMost
        End If
    End Sub


End Class
