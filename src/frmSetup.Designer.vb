<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.grpJudges = New System.Windows.Forms.GroupBox
		Me.RadioButton6 = New System.Windows.Forms.RadioButton
		Me.RadioButton5 = New System.Windows.Forms.RadioButton
		Me.RadioButton4 = New System.Windows.Forms.RadioButton
		Me.RadioButton3 = New System.Windows.Forms.RadioButton
		Me.RadioButton2 = New System.Windows.Forms.RadioButton
		Me.RadioButton1 = New System.Windows.Forms.RadioButton
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.chkShowIndicators = New System.Windows.Forms.CheckBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtShowTime = New System.Windows.Forms.TextBox
		Me.chkEnableAdd = New System.Windows.Forms.CheckBox
		Me.chkShowFullScreen = New System.Windows.Forms.CheckBox
		Me.chkShowOnline = New System.Windows.Forms.CheckBox
		Me.chkDisplayScores = New System.Windows.Forms.CheckBox
		Me.chkShowAll = New System.Windows.Forms.CheckBox
		Me.chkShowPicName = New System.Windows.Forms.CheckBox
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.chkAbstain = New System.Windows.Forms.CheckBox
		Me.chkDeleteExtremes = New System.Windows.Forms.CheckBox
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.rbHMO = New System.Windows.Forms.RadioButton
		Me.rbAHM = New System.Windows.Forms.RadioButton
		Me.rbFSHM = New System.Windows.Forms.RadioButton
		Me.rbFSTHM = New System.Windows.Forms.RadioButton
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtPercentHM = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtPercentAward = New System.Windows.Forms.TextBox
		Me.cmdSave = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.chkOnlyShow = New System.Windows.Forms.CheckBox
		Me.grpJudges.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.SuspendLayout()
		'
		'grpJudges
		'
		Me.grpJudges.Controls.Add(Me.RadioButton6)
		Me.grpJudges.Controls.Add(Me.RadioButton5)
		Me.grpJudges.Controls.Add(Me.RadioButton4)
		Me.grpJudges.Controls.Add(Me.RadioButton3)
		Me.grpJudges.Controls.Add(Me.RadioButton2)
		Me.grpJudges.Controls.Add(Me.RadioButton1)
		Me.grpJudges.Location = New System.Drawing.Point(12, 12)
		Me.grpJudges.Name = "grpJudges"
		Me.grpJudges.Size = New System.Drawing.Size(254, 48)
		Me.grpJudges.TabIndex = 0
		Me.grpJudges.TabStop = False
		Me.grpJudges.Text = "Number of Judges"
		'
		'RadioButton6
		'
		Me.RadioButton6.AutoSize = True
		Me.RadioButton6.Location = New System.Drawing.Point(200, 19)
		Me.RadioButton6.Name = "RadioButton6"
		Me.RadioButton6.Size = New System.Drawing.Size(31, 17)
		Me.RadioButton6.TabIndex = 5
		Me.RadioButton6.Text = "6"
		Me.RadioButton6.UseVisualStyleBackColor = True
		'
		'RadioButton5
		'
		Me.RadioButton5.AutoSize = True
		Me.RadioButton5.Location = New System.Drawing.Point(163, 19)
		Me.RadioButton5.Name = "RadioButton5"
		Me.RadioButton5.Size = New System.Drawing.Size(31, 17)
		Me.RadioButton5.TabIndex = 4
		Me.RadioButton5.Text = "5"
		Me.RadioButton5.UseVisualStyleBackColor = True
		'
		'RadioButton4
		'
		Me.RadioButton4.AutoSize = True
		Me.RadioButton4.Location = New System.Drawing.Point(126, 19)
		Me.RadioButton4.Name = "RadioButton4"
		Me.RadioButton4.Size = New System.Drawing.Size(31, 17)
		Me.RadioButton4.TabIndex = 3
		Me.RadioButton4.Text = "4"
		Me.RadioButton4.UseVisualStyleBackColor = True
		'
		'RadioButton3
		'
		Me.RadioButton3.AutoSize = True
		Me.RadioButton3.Checked = True
		Me.RadioButton3.Location = New System.Drawing.Point(89, 19)
		Me.RadioButton3.Name = "RadioButton3"
		Me.RadioButton3.Size = New System.Drawing.Size(31, 17)
		Me.RadioButton3.TabIndex = 0
		Me.RadioButton3.TabStop = True
		Me.RadioButton3.Text = "3"
		Me.RadioButton3.UseVisualStyleBackColor = True
		'
		'RadioButton2
		'
		Me.RadioButton2.AutoSize = True
		Me.RadioButton2.Location = New System.Drawing.Point(52, 19)
		Me.RadioButton2.Name = "RadioButton2"
		Me.RadioButton2.Size = New System.Drawing.Size(31, 17)
		Me.RadioButton2.TabIndex = 1
		Me.RadioButton2.Text = "2"
		Me.RadioButton2.UseVisualStyleBackColor = True
		'
		'RadioButton1
		'
		Me.RadioButton1.AutoSize = True
		Me.RadioButton1.Location = New System.Drawing.Point(15, 19)
		Me.RadioButton1.Name = "RadioButton1"
		Me.RadioButton1.Size = New System.Drawing.Size(31, 17)
		Me.RadioButton1.TabIndex = 2
		Me.RadioButton1.Text = "1"
		Me.RadioButton1.UseVisualStyleBackColor = True
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.chkShowIndicators)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Controls.Add(Me.txtShowTime)
		Me.GroupBox2.Controls.Add(Me.chkEnableAdd)
		Me.GroupBox2.Controls.Add(Me.chkShowFullScreen)
		Me.GroupBox2.Controls.Add(Me.chkShowOnline)
		Me.GroupBox2.Controls.Add(Me.chkDisplayScores)
		Me.GroupBox2.Controls.Add(Me.chkShowAll)
		Me.GroupBox2.Controls.Add(Me.chkShowPicName)
		Me.GroupBox2.Location = New System.Drawing.Point(12, 66)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(254, 215)
		Me.GroupBox2.TabIndex = 2
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Entries"
		'
		'chkShowIndicators
		'
		Me.chkShowIndicators.AutoSize = True
		Me.chkShowIndicators.Checked = True
		Me.chkShowIndicators.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkShowIndicators.Location = New System.Drawing.Point(15, 134)
		Me.chkShowIndicators.Name = "chkShowIndicators"
		Me.chkShowIndicators.Size = New System.Drawing.Size(102, 17)
		Me.chkShowIndicators.TabIndex = 8
		Me.chkShowIndicators.Text = "Show Indicators"
		Me.chkShowIndicators.UseVisualStyleBackColor = True
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(28, 186)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(166, 13)
		Me.Label3.TabIndex = 7
		Me.Label3.Text = "Delay Between Slides in Seconds"
		'
		'txtShowTime
		'
		Me.txtShowTime.Location = New System.Drawing.Point(200, 183)
		Me.txtShowTime.Name = "txtShowTime"
		Me.txtShowTime.Size = New System.Drawing.Size(37, 20)
		Me.txtShowTime.TabIndex = 6
		Me.txtShowTime.Text = "1"
		Me.txtShowTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'chkEnableAdd
		'
		Me.chkEnableAdd.AutoSize = True
		Me.chkEnableAdd.Location = New System.Drawing.Point(15, 157)
		Me.chkEnableAdd.Name = "chkEnableAdd"
		Me.chkEnableAdd.Size = New System.Drawing.Size(152, 17)
		Me.chkEnableAdd.TabIndex = 4
		Me.chkEnableAdd.Text = "Enable Add/Delete Entries"
		Me.chkEnableAdd.UseVisualStyleBackColor = True
		'
		'chkShowFullScreen
		'
		Me.chkShowFullScreen.AutoSize = True
		Me.chkShowFullScreen.Checked = True
		Me.chkShowFullScreen.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkShowFullScreen.Location = New System.Drawing.Point(15, 111)
		Me.chkShowFullScreen.Name = "chkShowFullScreen"
		Me.chkShowFullScreen.Size = New System.Drawing.Size(145, 17)
		Me.chkShowFullScreen.TabIndex = 2
		Me.chkShowFullScreen.Text = "Show Full Screen Picture"
		Me.chkShowFullScreen.UseVisualStyleBackColor = True
		'
		'chkShowOnline
		'
		Me.chkShowOnline.AutoSize = True
		Me.chkShowOnline.Checked = True
		Me.chkShowOnline.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkShowOnline.Location = New System.Drawing.Point(15, 88)
		Me.chkShowOnline.Name = "chkShowOnline"
		Me.chkShowOnline.Size = New System.Drawing.Size(167, 17)
		Me.chkShowOnline.TabIndex = 3
		Me.chkShowOnline.Text = "Show Entries Available Online"
		Me.chkShowOnline.UseVisualStyleBackColor = True
		'
		'chkDisplayScores
		'
		Me.chkDisplayScores.AutoSize = True
		Me.chkDisplayScores.Location = New System.Drawing.Point(15, 65)
		Me.chkDisplayScores.Name = "chkDisplayScores"
		Me.chkDisplayScores.Size = New System.Drawing.Size(144, 17)
		Me.chkDisplayScores.TabIndex = 2
		Me.chkDisplayScores.Text = "Display Individual Scores"
		Me.chkDisplayScores.UseVisualStyleBackColor = True
		'
		'chkShowAll
		'
		Me.chkShowAll.AutoSize = True
		Me.chkShowAll.Location = New System.Drawing.Point(15, 42)
		Me.chkShowAll.Name = "chkShowAll"
		Me.chkShowAll.Size = New System.Drawing.Size(102, 17)
		Me.chkShowAll.TabIndex = 1
		Me.chkShowAll.Text = "Show All Details"
		Me.chkShowAll.UseVisualStyleBackColor = True
		'
		'chkShowPicName
		'
		Me.chkShowPicName.AutoSize = True
		Me.chkShowPicName.Checked = True
		Me.chkShowPicName.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkShowPicName.Location = New System.Drawing.Point(15, 19)
		Me.chkShowPicName.Name = "chkShowPicName"
		Me.chkShowPicName.Size = New System.Drawing.Size(120, 17)
		Me.chkShowPicName.TabIndex = 0
		Me.chkShowPicName.Text = "Show Picture Name"
		Me.chkShowPicName.UseVisualStyleBackColor = True
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.chkAbstain)
		Me.GroupBox3.Controls.Add(Me.chkDeleteExtremes)
		Me.GroupBox3.Location = New System.Drawing.Point(283, 12)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(261, 67)
		Me.GroupBox3.TabIndex = 3
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "Scoring"
		'
		'chkAbstain
		'
		Me.chkAbstain.AutoSize = True
		Me.chkAbstain.Checked = True
		Me.chkAbstain.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkAbstain.Location = New System.Drawing.Point(15, 42)
		Me.chkAbstain.Name = "chkAbstain"
		Me.chkAbstain.Size = New System.Drawing.Size(117, 17)
		Me.chkAbstain.TabIndex = 1
		Me.chkAbstain.Text = "Abstain by Voting 0"
		Me.chkAbstain.UseVisualStyleBackColor = True
		'
		'chkDeleteExtremes
		'
		Me.chkDeleteExtremes.AutoSize = True
		Me.chkDeleteExtremes.Location = New System.Drawing.Point(14, 19)
		Me.chkDeleteExtremes.Name = "chkDeleteExtremes"
		Me.chkDeleteExtremes.Size = New System.Drawing.Size(103, 17)
		Me.chkDeleteExtremes.TabIndex = 0
		Me.chkDeleteExtremes.Text = "Delete Extremes"
		Me.chkDeleteExtremes.UseVisualStyleBackColor = True
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.rbHMO)
		Me.GroupBox4.Controls.Add(Me.rbAHM)
		Me.GroupBox4.Controls.Add(Me.rbFSHM)
		Me.GroupBox4.Controls.Add(Me.rbFSTHM)
		Me.GroupBox4.Controls.Add(Me.Label2)
		Me.GroupBox4.Controls.Add(Me.txtPercentHM)
		Me.GroupBox4.Controls.Add(Me.Label1)
		Me.GroupBox4.Controls.Add(Me.txtPercentAward)
		Me.GroupBox4.Location = New System.Drawing.Point(283, 96)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(261, 185)
		Me.GroupBox4.TabIndex = 4
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "Award System"
		'
		'rbHMO
		'
		Me.rbHMO.AutoSize = True
		Me.rbHMO.Location = New System.Drawing.Point(15, 88)
		Me.rbHMO.Name = "rbHMO"
		Me.rbHMO.Size = New System.Drawing.Size(144, 17)
		Me.rbHMO.TabIndex = 11
		Me.rbHMO.Text = "Honorable Mentions Only"
		Me.rbHMO.UseVisualStyleBackColor = True
		'
		'rbAHM
		'
		Me.rbAHM.AutoSize = True
		Me.rbAHM.Location = New System.Drawing.Point(15, 65)
		Me.rbAHM.Name = "rbAHM"
		Me.rbAHM.Size = New System.Drawing.Size(179, 17)
		Me.rbAHM.TabIndex = 10
		Me.rbAHM.Text = "Awards and Honorable Mentions"
		Me.rbAHM.UseVisualStyleBackColor = True
		'
		'rbFSHM
		'
		Me.rbFSHM.AutoSize = True
		Me.rbFSHM.Location = New System.Drawing.Point(15, 42)
		Me.rbFSHM.Name = "rbFSHM"
		Me.rbFSHM.Size = New System.Drawing.Size(206, 17)
		Me.rbFSHM.TabIndex = 9
		Me.rbFSHM.Text = "First, Second and Honorable Mentions"
		Me.rbFSHM.UseVisualStyleBackColor = True
		'
		'rbFSTHM
		'
		Me.rbFSTHM.AutoSize = True
		Me.rbFSTHM.Checked = True
		Me.rbFSTHM.Location = New System.Drawing.Point(15, 19)
		Me.rbFSTHM.Name = "rbFSTHM"
		Me.rbFSTHM.Size = New System.Drawing.Size(236, 17)
		Me.rbFSTHM.TabIndex = 8
		Me.rbFSTHM.TabStop = True
		Me.rbFSTHM.Text = "First, Second, Third and Honorable Mentions"
		Me.rbFSTHM.UseVisualStyleBackColor = True
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(17, 142)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(162, 13)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "Percent of Entries Receiving HM"
		'
		'txtPercentHM
		'
		Me.txtPercentHM.Location = New System.Drawing.Point(198, 138)
		Me.txtPercentHM.Name = "txtPercentHM"
		Me.txtPercentHM.Size = New System.Drawing.Size(50, 20)
		Me.txtPercentHM.TabIndex = 6
		Me.txtPercentHM.Text = "25"
		Me.txtPercentHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(17, 115)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(175, 13)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "Percent of Entries Receiving Award"
		'
		'txtPercentAward
		'
		Me.txtPercentAward.Location = New System.Drawing.Point(198, 111)
		Me.txtPercentAward.Name = "txtPercentAward"
		Me.txtPercentAward.Size = New System.Drawing.Size(50, 20)
		Me.txtPercentAward.TabIndex = 4
		Me.txtPercentAward.Text = "10"
		Me.txtPercentAward.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'cmdSave
		'
		Me.cmdSave.Location = New System.Drawing.Point(477, 294)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.Size = New System.Drawing.Size(67, 25)
		Me.cmdSave.TabIndex = 5
		Me.cmdSave.Text = "Save"
		Me.cmdSave.UseVisualStyleBackColor = True
		'
		'cmdCancel
		'
		Me.cmdCancel.Location = New System.Drawing.Point(404, 294)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(67, 25)
		Me.cmdCancel.TabIndex = 6
		Me.cmdCancel.Text = "Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = True
		'
		'chkOnlyShow
		'
		Me.chkOnlyShow.AutoSize = True
		Me.chkOnlyShow.Location = New System.Drawing.Point(27, 294)
		Me.chkOnlyShow.Name = "chkOnlyShow"
		Me.chkOnlyShow.Size = New System.Drawing.Size(77, 17)
		Me.chkOnlyShow.TabIndex = 7
		Me.chkOnlyShow.Text = "Only Show"
		Me.chkOnlyShow.UseVisualStyleBackColor = True
		'
		'frmSetup
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(556, 328)
		Me.Controls.Add(Me.chkOnlyShow)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdSave)
		Me.Controls.Add(Me.GroupBox4)
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.grpJudges)
		Me.Name = "frmSetup"
		Me.Text = "Setup"
		Me.grpJudges.ResumeLayout(False)
		Me.grpJudges.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents grpJudges As System.Windows.Forms.GroupBox
	Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents chkShowAll As System.Windows.Forms.CheckBox
	Friend WithEvents chkShowPicName As System.Windows.Forms.CheckBox
	Friend WithEvents chkShowOnline As System.Windows.Forms.CheckBox
	Friend WithEvents chkDisplayScores As System.Windows.Forms.CheckBox
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents chkShowFullScreen As System.Windows.Forms.CheckBox
	Friend WithEvents chkAbstain As System.Windows.Forms.CheckBox
	Friend WithEvents chkDeleteExtremes As System.Windows.Forms.CheckBox
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtPercentHM As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtPercentAward As System.Windows.Forms.TextBox
	Friend WithEvents chkEnableAdd As System.Windows.Forms.CheckBox
	Friend WithEvents cmdSave As System.Windows.Forms.Button
	Friend WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtShowTime As System.Windows.Forms.TextBox
	Friend WithEvents rbFSHM As System.Windows.Forms.RadioButton
	Friend WithEvents rbFSTHM As System.Windows.Forms.RadioButton
	Friend WithEvents rbHMO As System.Windows.Forms.RadioButton
	Friend WithEvents rbAHM As System.Windows.Forms.RadioButton
	Friend WithEvents chkShowIndicators As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlyShow As System.Windows.Forms.CheckBox
#End Region 
End Class
