' Empties every entry from the sorted standings list when Clear is clicked.
Public Class frmStanding

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        lstImmediate.Items.Clear()
    End Sub
End Class
