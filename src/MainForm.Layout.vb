Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.mnuOpenSave = New System.Windows.Forms.ToolStripMenuItem()
		Me.smnOpen = New System.Windows.Forms.ToolStripMenuItem()
		Me.smnSave = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem()
		Me.MakeFileForSlideshowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.smnHelp = New System.Windows.Forms.ToolStripMenuItem()
		Me.smnAbout = New System.Windows.Forms.ToolStripMenuItem()
		Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.cmdScan = New System.Windows.Forms.Button()
		Me.cmbAuthors = New System.Windows.Forms.ComboBox()
		Me.cmdAdd = New System.Windows.Forms.Button()
		Me.cmdDelete = New System.Windows.Forms.Button()
		Me.cmdFindties = New System.Windows.Forms.Button()
		Me.cmdAwards = New System.Windows.Forms.Button()
		Me.chkDemo = New System.Windows.Forms.CheckBox()
		Me.txtInputDemo = New System.Windows.Forms.TextBox()
		Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
		Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
		Me.cmbSort = New System.Windows.Forms.ComboBox()
		Me.cmdSort = New System.Windows.Forms.Button()
		Me.cmbCategories = New System.Windows.Forms.ComboBox()
		Me.chkShow = New System.Windows.Forms.CheckBox()
		Me.txtInput = New System.Windows.Forms.TextBox()
		Me.lblAuthor = New System.Windows.Forms.Label()
		Me.lblDemo = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lblCategory = New System.Windows.Forms.Label()
		Me.lblSum = New System.Windows.Forms.Label()
		Me.txtNum = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.cmdSlideShow = New System.Windows.Forms.Button()
		Me.cmdAwardShow = New System.Windows.Forms.Button()
		Me.lblFullScreen = New System.Windows.Forms.Label()
		Me.lblNum0 = New System.Windows.Forms.Label()
		Me.lblNum1 = New System.Windows.Forms.Label()
		Me.lblNum2 = New System.Windows.Forms.Label()
		Me.lblNum3 = New System.Windows.Forms.Label()
		Me.lblNum4 = New System.Windows.Forms.Label()
		Me.lblNum5 = New System.Windows.Forms.Label()
		Me.lblPicName = New System.Windows.Forms.Label()
		Me.lblAuthor2 = New System.Windows.Forms.Label()
		Me.lblFilename = New System.Windows.Forms.Label()
		Me.lblDirectory = New System.Windows.Forms.Label()
		Me.grdTable1 = New System.Windows.Forms.DataGridView()
		Me.NumberNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.PictureName = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Author = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.No1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.No2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.No3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.No4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.No5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.No6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.FileAdd = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.TextBox2 = New System.Windows.Forms.TextBox()
		Me.chkStanding = New System.Windows.Forms.CheckBox()
		Me.chkFastPace = New System.Windows.Forms.CheckBox()
		Me.chkDark = New System.Windows.Forms.CheckBox()
		Me.cmdDarken = New System.Windows.Forms.Button()
		Me.MainMenu1.SuspendLayout()
		CType(Me.txtNum, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdTable1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenSave, Me.mnuSetup, Me.MakeFileForSlideshowToolStripMenuItem, Me.smnHelp, Me.smnAbout, Me.RegisterToolStripMenuItem})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(972, 24)
		Me.MainMenu1.TabIndex = 37
		'
		'mnuOpenSave
		'
		Me.mnuOpenSave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnOpen, Me.smnSave})
		Me.mnuOpenSave.Name = "mnuOpenSave"
		Me.mnuOpenSave.Size = New System.Drawing.Size(98, 20)
		Me.mnuOpenSave.Text = "Open/Save File"
		'
		'smnOpen
		'
		Me.smnOpen.Name = "smnOpen"
		Me.smnOpen.Size = New System.Drawing.Size(103, 22)
		Me.smnOpen.Text = "Open"
		'
		'smnSave
		'
		Me.smnSave.Name = "smnSave"
		Me.smnSave.Size = New System.Drawing.Size(103, 22)
		Me.smnSave.Text = "Save"
		'
		'mnuSetup
		'
		Me.mnuSetup.Name = "mnuSetup"
		Me.mnuSetup.Size = New System.Drawing.Size(49, 20)
		Me.mnuSetup.Text = "Setup"
		'
		'MakeFileForSlideshowToolStripMenuItem
		'
		Me.MakeFileForSlideshowToolStripMenuItem.Name = "MakeFileForSlideshowToolStripMenuItem"
		Me.MakeFileForSlideshowToolStripMenuItem.Size = New System.Drawing.Size(145, 20)
		Me.MakeFileForSlideshowToolStripMenuItem.Text = "Make File For Slideshow"
		'
		'smnHelp
		'
		Me.smnHelp.Name = "smnHelp"
		Me.smnHelp.Size = New System.Drawing.Size(44, 20)
		Me.smnHelp.Text = "Help"
		'
		'smnAbout
		'
		Me.smnAbout.Name = "smnAbout"
		Me.smnAbout.Size = New System.Drawing.Size(52, 20)
		Me.smnAbout.Text = "About"
		'
		'RegisterToolStripMenuItem
		'
		Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
		Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
		Me.RegisterToolStripMenuItem.Text = "Register"
		'
		'cmdScan
		'
		Me.cmdScan.BackColor = System.Drawing.SystemColors.Control
		Me.cmdScan.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdScan.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdScan.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdScan.Location = New System.Drawing.Point(380, 613)
		Me.cmdScan.Name = "cmdScan"
		Me.cmdScan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdScan.Size = New System.Drawing.Size(153, 25)
		Me.cmdScan.TabIndex = 35
		Me.cmdScan.Text = "Scan"
		Me.cmdScan.UseVisualStyleBackColor = False
		Me.cmdScan.Visible = False
		'
		'cmbAuthors
		'
		Me.cmbAuthors.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAuthors.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbAuthors.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbAuthors.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbAuthors.Location = New System.Drawing.Point(788, 584)
		Me.cmbAuthors.Name = "cmbAuthors"
		Me.cmbAuthors.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbAuthors.Size = New System.Drawing.Size(169, 22)
		Me.cmbAuthors.Sorted = True
		Me.cmbAuthors.TabIndex = 33
		Me.cmbAuthors.Text = "All"
		Me.cmbAuthors.Visible = False
		'
		'cmdAdd
		'
		Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdd.Location = New System.Drawing.Point(280, 613)
		Me.cmdAdd.Name = "cmdAdd"
		Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAdd.Size = New System.Drawing.Size(89, 25)
		Me.cmdAdd.TabIndex = 32
		Me.cmdAdd.Text = "Add"
		Me.cmdAdd.UseVisualStyleBackColor = False
		'
		'cmdDelete
		'
		Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelete.Location = New System.Drawing.Point(184, 613)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelete.Size = New System.Drawing.Size(89, 25)
		Me.cmdDelete.TabIndex = 31
		Me.cmdDelete.Text = "Delete"
		Me.cmdDelete.UseVisualStyleBackColor = False
		'
		'cmdFindties
		'
		Me.cmdFindties.BackColor = System.Drawing.SystemColors.Control
		Me.cmdFindties.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdFindties.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdFindties.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFindties.Location = New System.Drawing.Point(604, 613)
		Me.cmdFindties.Name = "cmdFindties"
		Me.cmdFindties.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdFindties.Size = New System.Drawing.Size(57, 25)
		Me.cmdFindties.TabIndex = 30
		Me.cmdFindties.Text = "Find Ties"
		Me.cmdFindties.UseVisualStyleBackColor = False
		Me.cmdFindties.Visible = False
		'
		'cmdAwards
		'
		Me.cmdAwards.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAwards.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAwards.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAwards.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAwards.Location = New System.Drawing.Point(540, 613)
		Me.cmdAwards.Name = "cmdAwards"
		Me.cmdAwards.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAwards.Size = New System.Drawing.Size(57, 25)
		Me.cmdAwards.TabIndex = 29
		Me.cmdAwards.Text = "Awards"
		Me.cmdAwards.UseVisualStyleBackColor = False
		Me.cmdAwards.Visible = False
		'
		'chkDemo
		'
		Me.chkDemo.BackColor = System.Drawing.SystemColors.Control
		Me.chkDemo.Checked = True
		Me.chkDemo.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkDemo.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkDemo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDemo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDemo.Location = New System.Drawing.Point(64, 660)
		Me.chkDemo.Name = "chkDemo"
		Me.chkDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkDemo.Size = New System.Drawing.Size(56, 26)
		Me.chkDemo.TabIndex = 22
		Me.chkDemo.Text = "Demo"
		Me.chkDemo.UseVisualStyleBackColor = False
		Me.chkDemo.Visible = False
		'
		'txtInputDemo
		'
		Me.txtInputDemo.AcceptsReturn = True
		Me.txtInputDemo.BackColor = System.Drawing.SystemColors.Window
		Me.txtInputDemo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtInputDemo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtInputDemo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtInputDemo.Location = New System.Drawing.Point(8, 654)
		Me.txtInputDemo.MaxLength = 0
		Me.txtInputDemo.Name = "txtInputDemo"
		Me.txtInputDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtInputDemo.Size = New System.Drawing.Size(17, 32)
		Me.txtInputDemo.TabIndex = 21
		'
		'cmbSort
		'
		Me.cmbSort.BackColor = System.Drawing.SystemColors.Window
		Me.cmbSort.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbSort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbSort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbSort.Location = New System.Drawing.Point(852, 616)
		Me.cmbSort.Name = "cmbSort"
		Me.cmbSort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbSort.Size = New System.Drawing.Size(105, 22)
		Me.cmbSort.TabIndex = 9
		Me.cmbSort.Text = "Total"
		Me.cmbSort.Visible = False
		'
		'cmdSort
		'
		Me.cmdSort.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSort.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSort.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSort.Location = New System.Drawing.Point(788, 613)
		Me.cmdSort.Name = "cmdSort"
		Me.cmdSort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSort.Size = New System.Drawing.Size(57, 25)
		Me.cmdSort.TabIndex = 8
		Me.cmdSort.Text = "Sort by"
		Me.cmdSort.UseVisualStyleBackColor = False
		Me.cmdSort.Visible = False
		'
		'cmbCategories
		'
		Me.cmbCategories.BackColor = System.Drawing.SystemColors.Window
		Me.cmbCategories.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbCategories.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbCategories.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbCategories.Location = New System.Drawing.Point(788, 585)
		Me.cmbCategories.Name = "cmbCategories"
		Me.cmbCategories.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbCategories.Size = New System.Drawing.Size(169, 22)
		Me.cmbCategories.Sorted = True
		Me.cmbCategories.TabIndex = 6
		Me.cmbCategories.Text = "All"
		Me.cmbCategories.Visible = False
		'
		'chkShow
		'
		Me.chkShow.BackColor = System.Drawing.SystemColors.Control
		Me.chkShow.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkShow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkShow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkShow.Location = New System.Drawing.Point(8, 424)
		Me.chkShow.Name = "chkShow"
		Me.chkShow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkShow.Size = New System.Drawing.Size(56, 26)
		Me.chkShow.TabIndex = 4
		Me.chkShow.Text = "Show"
		Me.chkShow.UseVisualStyleBackColor = False
		Me.chkShow.Visible = False
		'
		'txtInput
		'
		Me.txtInput.AcceptsReturn = True
		Me.txtInput.BackColor = System.Drawing.SystemColors.Window
		Me.txtInput.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtInput.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtInput.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtInput.Location = New System.Drawing.Point(36, 654)
		Me.txtInput.MaxLength = 0
		Me.txtInput.Name = "txtInput"
		Me.txtInput.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtInput.Size = New System.Drawing.Size(12, 32)
		Me.txtInput.TabIndex = 1
		Me.txtInput.Visible = False
		'
		'lblAuthor
		'
		Me.lblAuthor.BackColor = System.Drawing.SystemColors.Control
		Me.lblAuthor.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAuthor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAuthor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAuthor.Location = New System.Drawing.Point(709, 584)
		Me.lblAuthor.Name = "lblAuthor"
		Me.lblAuthor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAuthor.Size = New System.Drawing.Size(73, 25)
		Me.lblAuthor.TabIndex = 34
		Me.lblAuthor.Text = "Author"
		Me.lblAuthor.Visible = False
		'
		'lblDemo
		'
		Me.lblDemo.BackColor = System.Drawing.Color.Transparent
		Me.lblDemo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDemo.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDemo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblDemo.Location = New System.Drawing.Point(48, 256)
		Me.lblDemo.Name = "lblDemo"
		Me.lblDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDemo.Size = New System.Drawing.Size(305, 137)
		Me.lblDemo.TabIndex = 23
		Me.lblDemo.Text = "ONLY FOR PROGRAMMABLE KEYPADS"
		Me.lblDemo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblDemo.Visible = False
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 496)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(57, 25)
		Me.Label4.TabIndex = 20
		Me.Label4.Text = "Author"
		Me.Label4.Visible = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 464)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(57, 25)
		Me.Label3.TabIndex = 19
		Me.Label3.Text = "Picture"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 560)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(73, 25)
		Me.Label2.TabIndex = 18
		Me.Label2.Text = "Directory"
		Me.Label2.Visible = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 528)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 25)
		Me.Label1.TabIndex = 17
		Me.Label1.Text = "File Name"
		Me.Label1.Visible = False
		'
		'lblCategory
		'
		Me.lblCategory.BackColor = System.Drawing.SystemColors.Control
		Me.lblCategory.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCategory.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCategory.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCategory.Location = New System.Drawing.Point(709, 582)
		Me.lblCategory.Name = "lblCategory"
		Me.lblCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCategory.Size = New System.Drawing.Size(73, 25)
		Me.lblCategory.TabIndex = 16
		Me.lblCategory.Text = "Category"
		Me.lblCategory.Visible = False
		'
		'lblSum
		'
		Me.lblSum.BackColor = System.Drawing.SystemColors.Control
		Me.lblSum.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSum.Font = New System.Drawing.Font("Arial", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSum.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSum.Location = New System.Drawing.Point(0, 240)
		Me.lblSum.Name = "lblSum"
		Me.lblSum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSum.Size = New System.Drawing.Size(385, 174)
		Me.lblSum.TabIndex = 2
		Me.lblSum.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'PictureBox1
		'
		Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(36, 193)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(304, 245)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.PictureBox1.TabIndex = 38
		Me.PictureBox1.TabStop = False
		'
		'cmdSlideShow
		'
		Me.cmdSlideShow.Location = New System.Drawing.Point(8, 614)
		Me.cmdSlideShow.Name = "cmdSlideShow"
		Me.cmdSlideShow.Size = New System.Drawing.Size(78, 24)
		Me.cmdSlideShow.TabIndex = 39
		Me.cmdSlideShow.Text = "Slide Show"
		Me.cmdSlideShow.UseVisualStyleBackColor = True
		'
		'cmdAwardShow
		'
		Me.cmdAwardShow.Location = New System.Drawing.Point(92, 614)
		Me.cmdAwardShow.Name = "cmdAwardShow"
		Me.cmdAwardShow.Size = New System.Drawing.Size(86, 24)
		Me.cmdAwardShow.TabIndex = 40
		Me.cmdAwardShow.Text = "Award Show"
		Me.cmdAwardShow.UseVisualStyleBackColor = True
		Me.cmdAwardShow.Visible = False
		'
		'lblFullScreen
		'
		Me.lblFullScreen.AutoSize = True
		Me.lblFullScreen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFullScreen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.lblFullScreen.Location = New System.Drawing.Point(80, 441)
		Me.lblFullScreen.Name = "lblFullScreen"
		Me.lblFullScreen.Size = New System.Drawing.Size(209, 14)
		Me.lblFullScreen.TabIndex = 41
		Me.lblFullScreen.Text = "Click the picture to see full screen version"
		Me.lblFullScreen.Visible = False
		'
		'lblNum0
		'
		Me.lblNum0.BackColor = System.Drawing.Color.Red
		Me.lblNum0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNum0.Font = New System.Drawing.Font("Arial", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNum0.Location = New System.Drawing.Point(12, 46)
		Me.lblNum0.Name = "lblNum0"
		Me.lblNum0.Size = New System.Drawing.Size(100, 144)
		Me.lblNum0.TabIndex = 42
		Me.lblNum0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblNum0.Visible = False
		'
		'lblNum1
		'
		Me.lblNum1.BackColor = System.Drawing.Color.Red
		Me.lblNum1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNum1.Font = New System.Drawing.Font("Arial", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNum1.Location = New System.Drawing.Point(118, 46)
		Me.lblNum1.Name = "lblNum1"
		Me.lblNum1.Size = New System.Drawing.Size(100, 144)
		Me.lblNum1.TabIndex = 43
		Me.lblNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblNum1.Visible = False
		'
		'lblNum2
		'
		Me.lblNum2.BackColor = System.Drawing.Color.Red
		Me.lblNum2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNum2.Font = New System.Drawing.Font("Arial", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNum2.Location = New System.Drawing.Point(224, 46)
		Me.lblNum2.Name = "lblNum2"
		Me.lblNum2.Size = New System.Drawing.Size(100, 144)
		Me.lblNum2.TabIndex = 44
		Me.lblNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblNum2.Visible = False
		'
		'lblNum3
		'
		Me.lblNum3.BackColor = System.Drawing.Color.Red
		Me.lblNum3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNum3.Font = New System.Drawing.Font("Arial", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNum3.Location = New System.Drawing.Point(240, 30)
		Me.lblNum3.Name = "lblNum3"
		Me.lblNum3.Size = New System.Drawing.Size(100, 144)
		Me.lblNum3.TabIndex = 45
		Me.lblNum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblNum3.Visible = False
		'
		'lblNum4
		'
		Me.lblNum4.BackColor = System.Drawing.Color.Red
		Me.lblNum4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNum4.Font = New System.Drawing.Font("Arial", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNum4.Location = New System.Drawing.Point(253, 59)
		Me.lblNum4.Name = "lblNum4"
		Me.lblNum4.Size = New System.Drawing.Size(100, 144)
		Me.lblNum4.TabIndex = 46
		Me.lblNum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblNum4.Visible = False
		'
		'lblNum5
		'
		Me.lblNum5.BackColor = System.Drawing.Color.Red
		Me.lblNum5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNum5.Font = New System.Drawing.Font("Arial", 96.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNum5.Location = New System.Drawing.Point(272, 46)
		Me.lblNum5.Name = "lblNum5"
		Me.lblNum5.Size = New System.Drawing.Size(100, 144)
		Me.lblNum5.TabIndex = 47
		Me.lblNum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblNum5.Visible = False
		'
		'lblPicName
		'
		Me.lblPicName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPicName.Location = New System.Drawing.Point(61, 464)
		Me.lblPicName.Name = "lblPicName"
		Me.lblPicName.Size = New System.Drawing.Size(308, 18)
		Me.lblPicName.TabIndex = 48
		Me.lblPicName.Text = "Picture Name"
		'
		'lblAuthor2
		'
		Me.lblAuthor2.Location = New System.Drawing.Point(61, 497)
		Me.lblAuthor2.Name = "lblAuthor2"
		Me.lblAuthor2.Size = New System.Drawing.Size(311, 24)
		Me.lblAuthor2.TabIndex = 49
		Me.lblAuthor2.Text = "Author's name"
		Me.lblAuthor2.Visible = False
		'
		'lblFilename
		'
		Me.lblFilename.Location = New System.Drawing.Point(80, 530)
		Me.lblFilename.Name = "lblFilename"
		Me.lblFilename.Size = New System.Drawing.Size(289, 23)
		Me.lblFilename.TabIndex = 50
		Me.lblFilename.Text = "File name"
		Me.lblFilename.Visible = False
		'
		'lblDirectory
		'
		Me.lblDirectory.Location = New System.Drawing.Point(80, 562)
		Me.lblDirectory.Name = "lblDirectory"
		Me.lblDirectory.Size = New System.Drawing.Size(289, 45)
		Me.lblDirectory.TabIndex = 51
		Me.lblDirectory.Text = "Directory"
		Me.lblDirectory.Visible = False
		'
		'grdTable1
		'
		Me.grdTable1.BackgroundColor = System.Drawing.SystemColors.ControlDark
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ButtonShadow
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.ControlLight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.grdTable1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.grdTable1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.grdTable1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NumberNum, Me.PictureName, Me.Author, Me.Category, Me.Total, Me.No1, Me.No2, Me.No3, Me.No4, Me.No5, Me.No6, Me.FileAdd})
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.ControlLight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.grdTable1.DefaultCellStyle = DataGridViewCellStyle2
		Me.grdTable1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
		Me.grdTable1.GridColor = System.Drawing.SystemColors.ControlText
		Me.grdTable1.Location = New System.Drawing.Point(383, 46)
		Me.grdTable1.Name = "grdTable1"
		Me.grdTable1.RowHeadersVisible = False
		Me.grdTable1.Size = New System.Drawing.Size(574, 533)
		Me.grdTable1.TabIndex = 52
		'
		'NumberNum
		'
		DataGridViewCellStyle3.Format = "N0"
		DataGridViewCellStyle3.NullValue = Nothing
		Me.NumberNum.DefaultCellStyle = DataGridViewCellStyle3
		Me.NumberNum.HeaderText = "Entry"
		Me.NumberNum.Name = "NumberNum"
		Me.NumberNum.Width = 50
		'
		'PictureName
		'
		Me.PictureName.HeaderText = "Picture Name"
		Me.PictureName.Name = "PictureName"
		Me.PictureName.Width = 200
		'
		'Author
		'
		Me.Author.HeaderText = "Author"
		Me.Author.Name = "Author"
		Me.Author.Width = 150
		'
		'Category
		'
		Me.Category.HeaderText = "Category"
		Me.Category.Name = "Category"
		'
		'Total
		'
		Me.Total.HeaderText = "Total"
		Me.Total.Name = "Total"
		Me.Total.Width = 50
		'
		'No1
		'
		Me.No1.HeaderText = "#1"
		Me.No1.Name = "No1"
		Me.No1.Width = 20
		'
		'No2
		'
		Me.No2.HeaderText = "#2"
		Me.No2.Name = "No2"
		Me.No2.Width = 20
		'
		'No3
		'
		Me.No3.HeaderText = "#3"
		Me.No3.Name = "No3"
		Me.No3.Width = 20
		'
		'No4
		'
		Me.No4.HeaderText = "#4"
		Me.No4.Name = "No4"
		Me.No4.Width = 20
		'
		'No5
		'
		Me.No5.HeaderText = "#5"
		Me.No5.Name = "No5"
		Me.No5.Width = 20
		'
		'No6
		'
		Me.No6.HeaderText = "#6"
		Me.No6.Name = "No6"
		Me.No6.Width = 20
		'
		'FileAdd
		'
		Me.FileAdd.HeaderText = "FileAddress"
		Me.FileAdd.Name = "FileAdd"
		Me.FileAdd.Width = 400
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(140, 661)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(23, 23)
		Me.Button1.TabIndex = 53
		Me.Button1.Text = "Button1"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(169, 662)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(18, 20)
		Me.TextBox1.TabIndex = 54
		Me.TextBox1.Text = "2"
		'
		'TextBox2
		'
		Me.TextBox2.Location = New System.Drawing.Point(184, 661)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Size = New System.Drawing.Size(18, 20)
		Me.TextBox2.TabIndex = 55
		Me.TextBox2.Text = "2"
		'
		'chkStanding
		'
		Me.chkStanding.AutoSize = True
		Me.chkStanding.Location = New System.Drawing.Point(463, 583)
		Me.chkStanding.Name = "chkStanding"
		Me.chkStanding.Size = New System.Drawing.Size(100, 18)
		Me.chkStanding.TabIndex = 56
		Me.chkStanding.Text = "Show Standing"
		Me.chkStanding.UseVisualStyleBackColor = True
		'
		'chkFastPace
		'
		Me.chkFastPace.AutoSize = True
		Me.chkFastPace.Location = New System.Drawing.Point(383, 582)
		Me.chkFastPace.Name = "chkFastPace"
		Me.chkFastPace.Size = New System.Drawing.Size(74, 18)
		Me.chkFastPace.TabIndex = 57
		Me.chkFastPace.Text = "Fast Pace"
		Me.chkFastPace.UseVisualStyleBackColor = True
		'
		'chkDark
		'
		Me.chkDark.AutoSize = True
		Me.chkDark.Location = New System.Drawing.Point(985, 613)
		Me.chkDark.Name = "chkDark"
		Me.chkDark.Size = New System.Drawing.Size(60, 18)
		Me.chkDark.TabIndex = 58
		Me.chkDark.Text = "Darken"
		Me.chkDark.UseVisualStyleBackColor = True
		Me.chkDark.Visible = False
		'
		'cmdDarken
		'
		Me.cmdDarken.Location = New System.Drawing.Point(571, 581)
		Me.cmdDarken.Name = "cmdDarken"
		Me.cmdDarken.Size = New System.Drawing.Size(90, 24)
		Me.cmdDarken.TabIndex = 59
		Me.cmdDarken.Text = "Darken"
		Me.cmdDarken.UseVisualStyleBackColor = True
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(972, 647)
		Me.Controls.Add(Me.cmdDarken)
		Me.Controls.Add(Me.chkDark)
		Me.Controls.Add(Me.chkFastPace)
		Me.Controls.Add(Me.chkStanding)
		Me.Controls.Add(Me.TextBox2)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.grdTable1)
		Me.Controls.Add(Me.lblDirectory)
		Me.Controls.Add(Me.lblFilename)
		Me.Controls.Add(Me.lblAuthor2)
		Me.Controls.Add(Me.lblPicName)
		Me.Controls.Add(Me.lblNum5)
		Me.Controls.Add(Me.lblNum4)
		Me.Controls.Add(Me.lblNum3)
		Me.Controls.Add(Me.lblNum2)
		Me.Controls.Add(Me.lblNum1)
		Me.Controls.Add(Me.lblNum0)
		Me.Controls.Add(Me.lblFullScreen)
		Me.Controls.Add(Me.cmdAwardShow)
		Me.Controls.Add(Me.cmdSlideShow)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.cmdScan)
		Me.Controls.Add(Me.cmbAuthors)
		Me.Controls.Add(Me.cmdAdd)
		Me.Controls.Add(Me.cmdDelete)
		Me.Controls.Add(Me.cmdFindties)
		Me.Controls.Add(Me.cmdAwards)
		Me.Controls.Add(Me.chkDemo)
		Me.Controls.Add(Me.txtInputDemo)
		Me.Controls.Add(Me.cmbSort)
		Me.Controls.Add(Me.cmdSort)
		Me.Controls.Add(Me.cmbCategories)
		Me.Controls.Add(Me.chkShow)
		Me.Controls.Add(Me.txtInput)
		Me.Controls.Add(Me.lblAuthor)
		Me.Controls.Add(Me.lblDemo)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lblCategory)
		Me.Controls.Add(Me.lblSum)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Location = New System.Drawing.Point(4, 50)
		Me.MaximizeBox = False
		Me.Name = "MainForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Judging System"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		CType(Me.txtNum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdTable1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
