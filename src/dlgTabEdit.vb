''' <summary>
''' A modal OK/Cancel dialog where each button sets DialogResult and closes the form, and when first
''' shown it copies its owner's TopMost setting so it stays above a topmost owner.
''' </summary>
Public Class dlgTabEdit
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgTabEdit_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Owner IsNot Nothing Then
            Me.TopMost = Owner.TopMost
        End If
    End Sub
End Class
