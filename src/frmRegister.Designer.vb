<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
        Me.rbRegister = New System.Windows.Forms.RadioButton
        Me.rbNotRegister = New System.Windows.Forms.RadioButton
        Me.txtEmailToRegister = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.txtRegCode = New System.Windows.Forms.TextBox
        Me.rbCode = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'rbRegister
        '
        Me.rbRegister.AutoSize = True
        Me.rbRegister.Checked = True
        Me.rbRegister.Location = New System.Drawing.Point(12, 14)
        Me.rbRegister.Name = "rbRegister"
        Me.rbRegister.Size = New System.Drawing.Size(209, 17)
        Me.rbRegister.TabIndex = 0
        Me.rbRegister.TabStop = True
        Me.rbRegister.Text = "I would like to receive registration code"
        Me.rbRegister.UseVisualStyleBackColor = True
        '
        'rbNotRegister
        '
        Me.rbNotRegister.AutoSize = True
        Me.rbNotRegister.Location = New System.Drawing.Point(12, 140)
        Me.rbNotRegister.Name = "rbNotRegister"
        Me.rbNotRegister.Size = New System.Drawing.Size(95, 17)
        Me.rbNotRegister.TabIndex = 2
        Me.rbNotRegister.Text = "Not at this time"
        Me.rbNotRegister.UseVisualStyleBackColor = True
        '
        'txtEmailToRegister
        '
        Me.txtEmailToRegister.Location = New System.Drawing.Point(32, 50)
        Me.txtEmailToRegister.Name = "txtEmailToRegister"
        Me.txtEmailToRegister.Size = New System.Drawing.Size(189, 20)
        Me.txtEmailToRegister.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "At this email:"
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(145, 167)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(76, 23)
        Me.cmdRegister.TabIndex = 7
        Me.cmdRegister.Text = "OK"
        Me.cmdRegister.UseVisualStyleBackColor = True
        '
        'txtRegCode
        '
        Me.txtRegCode.Location = New System.Drawing.Point(32, 102)
        Me.txtRegCode.Name = "txtRegCode"
        Me.txtRegCode.Size = New System.Drawing.Size(189, 20)
        Me.txtRegCode.TabIndex = 8
        '
        'rbCode
        '
        Me.rbCode.AutoSize = True
        Me.rbCode.Location = New System.Drawing.Point(12, 79)
        Me.rbCode.Name = "rbCode"
        Me.rbCode.Size = New System.Drawing.Size(186, 17)
        Me.rbCode.TabIndex = 9
        Me.rbCode.Text = "I have registration code. Here it is:"
        Me.rbCode.UseVisualStyleBackColor = True
        '
        'frmRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 198)
        Me.Controls.Add(Me.rbCode)
        Me.Controls.Add(Me.txtRegCode)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtEmailToRegister)
        Me.Controls.Add(Me.rbNotRegister)
        Me.Controls.Add(Me.rbRegister)
        Me.Name = "frmRegister"
        Me.Text = "Register"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbRegister As System.Windows.Forms.RadioButton
    Friend WithEvents rbNotRegister As System.Windows.Forms.RadioButton
    Friend WithEvents txtEmailToRegister As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdRegister As System.Windows.Forms.Button
    Friend WithEvents txtRegCode As System.Windows.Forms.TextBox
    Friend WithEvents rbCode As System.Windows.Forms.RadioButton
End Class
