' Ends a full-screen showing on a picture click or Escape by hiding the form, running the main
' window's cleanup and setting the cancel flag; masked input is mirrored to the main window as
' typed.
Public Class PictureForm

    ''' <summary>
    ''' Same steps as the Escape branch below; change both together.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Hide()
        MainForm.PictureFormClean()
        FileHandling.CancelShow = True
    End Sub

    Private Sub txtInput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
        MainForm.txtInputDemo.Text = txtInput.Text
    End Sub

    Private Sub PictureForm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Me.Close()
    End Sub

    Private Sub PictureForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts each lime box behind the full-size picture, which then covers them.
        txtB1.SendToBack()
        txtB2.SendToBack()
        txtB3.SendToBack()
        txtB4.SendToBack()
        txtB5.SendToBack()
        txtB6.SendToBack()
    End Sub

    Private Sub PictureForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Hide()
            MainForm.PictureFormClean()
            FileHandling.CancelShow = True
        End If
    End Sub


End Class
