<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdd
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents txtPicAddress As System.Windows.Forms.TextBox
	Public WithEvents lstCategory As System.Windows.Forms.ComboBox
	Public WithEvents cmdAdd As System.Windows.Forms.Button
	Public WithEvents txtPicAuthor As System.Windows.Forms.TextBox
	Public WithEvents txtPicName As System.Windows.Forms.TextBox
	Public WithEvents lblAddress As System.Windows.Forms.Label
	Public WithEvents lblCategory As System.Windows.Forms.Label
	Public WithEvents lblAuthor As System.Windows.Forms.Label
	Public WithEvents lblName As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.txtPicAddress = New System.Windows.Forms.TextBox
		Me.lstCategory = New System.Windows.Forms.ComboBox
		Me.cmdAdd = New System.Windows.Forms.Button
		Me.txtPicAuthor = New System.Windows.Forms.TextBox
		Me.txtPicName = New System.Windows.Forms.TextBox
		Me.lblAddress = New System.Windows.Forms.Label
		Me.lblCategory = New System.Windows.Forms.Label
		Me.lblAuthor = New System.Windows.Forms.Label
		Me.lblName = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(280, 152)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
		Me.cmdCancel.TabIndex = 9
		Me.cmdCancel.Text = "Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.txtPicAddress.AcceptsReturn = True
		Me.txtPicAddress.BackColor = System.Drawing.SystemColors.Window
		Me.txtPicAddress.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPicAddress.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPicAddress.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPicAddress.Location = New System.Drawing.Point(128, 120)
		Me.txtPicAddress.MaxLength = 0
		Me.txtPicAddress.Name = "txtPicAddress"
		Me.txtPicAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPicAddress.Size = New System.Drawing.Size(289, 25)
		Me.txtPicAddress.TabIndex = 7
		Me.txtPicAddress.Text = "No file"
		Me.lstCategory.BackColor = System.Drawing.SystemColors.Window
		Me.lstCategory.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstCategory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCategory.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstCategory.Location = New System.Drawing.Point(128, 88)
		Me.lstCategory.Name = "lstCategory"
		Me.lstCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstCategory.Size = New System.Drawing.Size(289, 24)
		Me.lstCategory.TabIndex = 6
		Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAdd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdd.Location = New System.Drawing.Point(352, 152)
		Me.cmdAdd.Name = "cmdAdd"
		Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAdd.Size = New System.Drawing.Size(65, 25)
		Me.cmdAdd.TabIndex = 5
		Me.cmdAdd.Text = "Add"
		Me.cmdAdd.UseVisualStyleBackColor = False
		Me.txtPicAuthor.AcceptsReturn = True
		Me.txtPicAuthor.BackColor = System.Drawing.SystemColors.Window
		Me.txtPicAuthor.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPicAuthor.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPicAuthor.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPicAuthor.Location = New System.Drawing.Point(128, 56)
		Me.txtPicAuthor.MaxLength = 0
		Me.txtPicAuthor.Name = "txtPicAuthor"
		Me.txtPicAuthor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPicAuthor.Size = New System.Drawing.Size(289, 25)
		Me.txtPicAuthor.TabIndex = 4
		Me.txtPicName.AcceptsReturn = True
		Me.txtPicName.BackColor = System.Drawing.SystemColors.Window
		Me.txtPicName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPicName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPicName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPicName.Location = New System.Drawing.Point(128, 24)
		Me.txtPicName.MaxLength = 0
		Me.txtPicName.Name = "txtPicName"
		Me.txtPicName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPicName.Size = New System.Drawing.Size(289, 25)
		Me.txtPicName.TabIndex = 3
		Me.lblAddress.BackColor = System.Drawing.SystemColors.Control
		Me.lblAddress.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAddress.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAddress.Location = New System.Drawing.Point(24, 120)
		Me.lblAddress.Name = "lblAddress"
		Me.lblAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAddress.Size = New System.Drawing.Size(97, 17)
		Me.lblAddress.TabIndex = 8
		Me.lblAddress.Text = "File address:"
		Me.lblCategory.BackColor = System.Drawing.SystemColors.Control
		Me.lblCategory.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCategory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCategory.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCategory.Location = New System.Drawing.Point(24, 88)
		Me.lblCategory.Name = "lblCategory"
		Me.lblCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCategory.Size = New System.Drawing.Size(97, 17)
		Me.lblCategory.TabIndex = 2
		Me.lblCategory.Text = "Category:"
		Me.lblAuthor.BackColor = System.Drawing.SystemColors.Control
		Me.lblAuthor.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAuthor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAuthor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAuthor.Location = New System.Drawing.Point(24, 56)
		Me.lblAuthor.Name = "lblAuthor"
		Me.lblAuthor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAuthor.Size = New System.Drawing.Size(97, 17)
		Me.lblAuthor.TabIndex = 1
		Me.lblAuthor.Text = "Author:"
		Me.lblName.BackColor = System.Drawing.SystemColors.Control
		Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblName.Location = New System.Drawing.Point(24, 24)
		Me.lblName.Name = "lblName"
		Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblName.Size = New System.Drawing.Size(97, 17)
		Me.lblName.TabIndex = 0
		Me.lblName.Text = "Picture name:"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(424, 181)
		Me.Controls.Add(cmdCancel)
		Me.Controls.Add(txtPicAddress)
		Me.Controls.Add(lstCategory)
		Me.Controls.Add(cmdAdd)
		Me.Controls.Add(txtPicAuthor)
		Me.Controls.Add(txtPicName)
		Me.Controls.Add(lblAddress)
		Me.Controls.Add(lblCategory)
		Me.Controls.Add(lblAuthor)
		Me.Controls.Add(lblName)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "frmAdd"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "Add picture"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
