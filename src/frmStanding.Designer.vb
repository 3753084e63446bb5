<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStanding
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
        Me.lstImmediate = New System.Windows.Forms.ListBox
        Me.cmdClear = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstImmediate
        '
        Me.lstImmediate.FormattingEnabled = True
        Me.lstImmediate.Location = New System.Drawing.Point(12, 6)
        Me.lstImmediate.Name = "lstImmediate"
        Me.lstImmediate.Size = New System.Drawing.Size(263, 251)
        Me.lstImmediate.Sorted = True
        Me.lstImmediate.TabIndex = 0
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(176, 266)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(99, 22)
        Me.cmdClear.TabIndex = 1
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'frmStanding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(289, 296)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.lstImmediate)
        Me.Name = "frmStanding"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Standing"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstImmediate As System.Windows.Forms.ListBox
    Friend WithEvents cmdClear As System.Windows.Forms.Button
End Class
