<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListCreation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmbDrives As System.Windows.Forms.ComboBox
    Friend WithEvents txtFileFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents lstDirectories As System.Windows.Forms.ListBox
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdCreateFile As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSavePath As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdCreateAndOpen As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbDrives = New System.Windows.Forms.ComboBox
        Me.lstDirectories = New System.Windows.Forms.ListBox
        Me.lstFiles = New System.Windows.Forms.ListBox
        Me.txtFileFilter = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPath = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdCreateFile = New System.Windows.Forms.Button
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSavePath = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdCreateAndOpen = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmbDrives
        '
        Me.cmbDrives.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDrives.Location = New System.Drawing.Point(8, 24)
        Me.cmbDrives.Name = "cmbDrives"
        Me.cmbDrives.Size = New System.Drawing.Size(82, 21)
        Me.cmbDrives.TabIndex = 0
        '
        'lstDirectories
        '
        Me.lstDirectories.DisplayMember = "Name"
        Me.lstDirectories.IntegralHeight = False
        Me.lstDirectories.Location = New System.Drawing.Point(8, 72)
        Me.lstDirectories.Name = "lstDirectories"
        Me.lstDirectories.Size = New System.Drawing.Size(166, 317)
        Me.lstDirectories.TabIndex = 1
        '
        'lstFiles
        '
        Me.lstFiles.DisplayMember = "Name"
        Me.lstFiles.IntegralHeight = False
        Me.lstFiles.Location = New System.Drawing.Point(180, 72)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(226, 317)
        Me.lstFiles.TabIndex = 2
        '
        'txtFileFilter
        '
        Me.txtFileFilter.Location = New System.Drawing.Point(328, 48)
        Me.txtFileFilter.Name = "txtFileFilter"
        Me.txtFileFilter.Size = New System.Drawing.Size(78, 20)
        Me.txtFileFilter.TabIndex = 3
        Me.txtFileFilter.Text = "*.jpg"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(276, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "File filter"
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(96, 24)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(310, 20)
        Me.txtPath.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Directories"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Disks"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(93, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Path"
        '
        'cmdCreateFile
        '
        Me.cmdCreateFile.Location = New System.Drawing.Point(8, 449)
        Me.cmdCreateFile.Name = "cmdCreateFile"
        Me.cmdCreateFile.Size = New System.Drawing.Size(128, 28)
        Me.cmdCreateFile.TabIndex = 9
        Me.cmdCreateFile.Text = "Create File"
        Me.cmdCreateFile.UseVisualStyleBackColor = True
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(76, 397)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(330, 20)
        Me.txtFileName.TabIndex = 10
        Me.txtFileName.Text = "SlideShow.csv"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 401)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "File name:"
        '
        'txtSavePath
        '
        Me.txtSavePath.Location = New System.Drawing.Point(76, 422)
        Me.txtSavePath.Name = "txtSavePath"
        Me.txtSavePath.Size = New System.Drawing.Size(330, 20)
        Me.txtSavePath.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 426)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Save Path:"
        '
        'cmdCreateAndOpen
        '
        Me.cmdCreateAndOpen.Location = New System.Drawing.Point(144, 449)
        Me.cmdCreateAndOpen.Name = "cmdCreateAndOpen"
        Me.cmdCreateAndOpen.Size = New System.Drawing.Size(128, 28)
        Me.cmdCreateAndOpen.TabIndex = 14
        Me.cmdCreateAndOpen.Text = "Create File and Open"
        Me.cmdCreateAndOpen.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(278, 449)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(128, 28)
        Me.cmdExit.TabIndex = 15
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(177, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Files"
        '
        'frmListCreation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 489)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdCreateAndOpen)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSavePath)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.cmdCreateFile)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFileFilter)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.lstDirectories)
        Me.Controls.Add(Me.cmbDrives)
        Me.Name = "frmListCreation"
        Me.Text = "List Creation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
