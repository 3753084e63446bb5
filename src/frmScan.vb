' Asks for the number of the entry to judge next. OK leaves the typed number in ScanInput, or
' DoNext when the box is empty; Cancel leaves Cancel. Both clear the box for the next scan.
Public Class frmScan

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ScanInput = txtScan.Text
        If ScanInput = "" Then ScanInput = "DoNext"
        txtScan.Text = ""
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ScanInput = "Cancel"
        txtScan.Text = ""
        Me.Close()
    End Sub
End Class
