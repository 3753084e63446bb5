' Copies the typed text into the main form grid's current cell. Both buttons hide rather than
' close the dialog, so it can be reused.
Public Class frmNewValue

    Private Sub cmdNewValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewValue.Click
        MainForm.grdTable1.CurrentCell.Value = txtNewValue.Text
        Windows.Forms.Application.DoEvents()
        Me.Hide()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub
End Class
