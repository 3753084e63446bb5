<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PictureForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PictureForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.txtPicInfo = New System.Windows.Forms.TextBox
        Me.txtPoints = New System.Windows.Forms.TextBox
        Me.txtB1 = New System.Windows.Forms.TextBox
        Me.txtB2 = New System.Windows.Forms.TextBox
        Me.txtB3 = New System.Windows.Forms.TextBox
        Me.txtB6 = New System.Windows.Forms.TextBox
        Me.txtB5 = New System.Windows.Forms.TextBox
        Me.txtB4 = New System.Windows.Forms.TextBox
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(292, 266)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'txtInput
        '
        Me.txtInput.BackColor = System.Drawing.SystemColors.MenuText
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.ForeColor = System.Drawing.SystemColors.InfoText
        Me.txtInput.Location = New System.Drawing.Point(0, -10)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtInput.Size = New System.Drawing.Size(8, 8)
        Me.txtInput.TabIndex = 4
        '
        'txtPicInfo
        '
        Me.txtPicInfo.BackColor = System.Drawing.SystemColors.MenuText
        Me.txtPicInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPicInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPicInfo.ForeColor = System.Drawing.Color.Red
        Me.txtPicInfo.Location = New System.Drawing.Point(0, 0)
        Me.txtPicInfo.MaxLength = 3500
        Me.txtPicInfo.Name = "txtPicInfo"
        Me.txtPicInfo.Size = New System.Drawing.Size(162, 19)
        Me.txtPicInfo.TabIndex = 5
        Me.txtPicInfo.Visible = False
        '
        'txtPoints
        '
        Me.txtPoints.BackColor = System.Drawing.SystemColors.MenuText
        Me.txtPoints.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPoints.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoints.ForeColor = System.Drawing.Color.Red
        Me.txtPoints.Location = New System.Drawing.Point(0, 193)
        Me.txtPoints.Name = "txtPoints"
        Me.txtPoints.Size = New System.Drawing.Size(292, 73)
        Me.txtPoints.TabIndex = 6
        Me.txtPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPoints.Visible = False
        '
        'txtB1
        '
        Me.txtB1.BackColor = System.Drawing.Color.Lime
        Me.txtB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtB1.Location = New System.Drawing.Point(0, 0)
        Me.txtB1.Margin = New System.Windows.Forms.Padding(10)
        Me.txtB1.MinimumSize = New System.Drawing.Size(10, 10)
        Me.txtB1.Name = "txtB1"
        Me.txtB1.Size = New System.Drawing.Size(11, 13)
        Me.txtB1.TabIndex = 7
        '
        'txtB2
        '
        Me.txtB2.BackColor = System.Drawing.Color.Lime
        Me.txtB2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtB2.Location = New System.Drawing.Point(15, 0)
        Me.txtB2.Margin = New System.Windows.Forms.Padding(10)
        Me.txtB2.MinimumSize = New System.Drawing.Size(10, 10)
        Me.txtB2.Name = "txtB2"
        Me.txtB2.Size = New System.Drawing.Size(11, 13)
        Me.txtB2.TabIndex = 8
        '
        'txtB3
        '
        Me.txtB3.BackColor = System.Drawing.Color.Lime
        Me.txtB3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtB3.Location = New System.Drawing.Point(30, 0)
        Me.txtB3.Margin = New System.Windows.Forms.Padding(10)
        Me.txtB3.MinimumSize = New System.Drawing.Size(10, 10)
        Me.txtB3.Name = "txtB3"
        Me.txtB3.Size = New System.Drawing.Size(11, 13)
        Me.txtB3.TabIndex = 9
        '
        'txtB6
        '
        Me.txtB6.BackColor = System.Drawing.Color.Lime
        Me.txtB6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtB6.Location = New System.Drawing.Point(73, 0)
        Me.txtB6.Margin = New System.Windows.Forms.Padding(10)
        Me.txtB6.MinimumSize = New System.Drawing.Size(10, 10)
        Me.txtB6.Name = "txtB6"
        Me.txtB6.Size = New System.Drawing.Size(10, 13)
        Me.txtB6.TabIndex = 12
        '
        'txtB5
        '
        Me.txtB5.BackColor = System.Drawing.Color.Lime
        Me.txtB5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtB5.Location = New System.Drawing.Point(59, 0)
        Me.txtB5.Margin = New System.Windows.Forms.Padding(10)
        Me.txtB5.MinimumSize = New System.Drawing.Size(10, 10)
        Me.txtB5.Name = "txtB5"
        Me.txtB5.Size = New System.Drawing.Size(10, 13)
        Me.txtB5.TabIndex = 11
        '
        'txtB4
        '
        Me.txtB4.BackColor = System.Drawing.Color.Lime
        Me.txtB4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtB4.Location = New System.Drawing.Point(45, 0)
        Me.txtB4.Margin = New System.Windows.Forms.Padding(10)
        Me.txtB4.MinimumSize = New System.Drawing.Size(10, 10)
        Me.txtB4.Name = "txtB4"
        Me.txtB4.Size = New System.Drawing.Size(10, 13)
        Me.txtB4.TabIndex = 10
        '
        'txtInfo
        '
        Me.txtInfo.BackColor = System.Drawing.Color.Black
        Me.txtInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo.ForeColor = System.Drawing.Color.Red
        Me.txtInfo.Location = New System.Drawing.Point(0, 0)
        Me.txtInfo.MaxLength = 10000
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Size = New System.Drawing.Size(258, 25)
        Me.txtInfo.TabIndex = 13
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Black
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Red
        Me.TextBox1.Location = New System.Drawing.Point(0, 174)
        Me.TextBox1.MaxLength = 10000
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(292, 19)
        Me.TextBox1.TabIndex = 14
        Me.TextBox1.Text = "To escape  full screen, click on the picture"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.txtB6)
        Me.Controls.Add(Me.txtB5)
        Me.Controls.Add(Me.txtB4)
        Me.Controls.Add(Me.txtB3)
        Me.Controls.Add(Me.txtB2)
        Me.Controls.Add(Me.txtB1)
        Me.Controls.Add(Me.txtPoints)
        Me.Controls.Add(Me.txtPicInfo)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.No
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "PictureForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Picture"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents txtPicInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtPoints As System.Windows.Forms.TextBox
    Friend WithEvents txtB1 As System.Windows.Forms.TextBox
    Friend WithEvents txtB2 As System.Windows.Forms.TextBox
    Friend WithEvents txtB3 As System.Windows.Forms.TextBox
    Friend WithEvents txtB6 As System.Windows.Forms.TextBox
    Friend WithEvents txtB5 As System.Windows.Forms.TextBox
    Friend WithEvents txtB4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
