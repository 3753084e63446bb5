' Loads a judging list into the grid, copies it into the shared Entry array and the author and
' category lists, then steps through the entries for scoring and can write the grid back out.
' OpenFileAction reads from file number 1, which must be open before it is called, and ends by
' calling start and ScanNext. start marks the first unjudged row red and shows its picture, and
' RemoveRedCol1 clears those marks. txtInputDemo_TextChanged takes one digit per judge and lights
' the lblNum labels until ProcessInput runs. Saving writes the columns in the order the loader
' reads them.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
	Sub OpenFileAction()
		
		frmStanding.lstImmediate.Items.Clear()
		frmResults.lstResults.Items.Clear()
		lblCategory.Visible = True
		grdTable1.Visible = True
		grdTable1.Rows.Clear()
		cmdSort.Visible = True
		cmbCategories.Visible = True
		cmbSort.Visible = True
		cmdAwards.Visible = True
		cmdFindties.Visible = True
		cmdScan.Visible = True
		
		' For a list that came from a new file, the filename labels are left as they are; the flag
		' is reset right after, so the next open reads the dialog path again.
		If Not comingFromNewFile Then
			lblFilename.Text = Mid(CommonDialog1Open.FileName, InStrRev(CommonDialog1Open.FileName, "\") + 1)
			lblDirectory.Text = Mid(CommonDialog1Open.FileName, 1, InStrRev(CommonDialog1Open.FileName, "\"))
		End If
		
		comingFromNewFile = False
		
		' From here on any runtime error jumps to the single message at the end, so a bad record
		' stops the load partway.
		On Error GoTo errHandler
		
		Dim lineNumber As Short
		Dim inrecord As String
		Dim fields As Object
		Dim A As Short
		
		Dim AllCatExists As Boolean = False
		Dim AllAutExists As Boolean = False
		
		lineNumber = 1
		cmbCategories.Items.Clear()
		cmbAuthors.Items.Clear()
		cmbCategories.Text = "All"
		cmbAuthors.Text = "All"
		
		' The lists were just cleared, so "All" is added once and stays first, ahead of every
		' loaded author and category.
		For A = 0 To cmbCategories.Items.Count
			If GetItemString(cmbCategories, A) = "All" Then
				AllCatExists = True
				Exit For
			End If
		Next A
		If AllCatExists = False Then
			cmbCategories.Items.Add("All")
			AllCatExists = False
		End If
		
		For A = 0 To cmbAuthors.Items.Count
			If GetItemString(cmbAuthors, A) = "All" Then
				AllAutExists = True
				Exit For
			End If
		Next A
		If AllAutExists = False Then
			cmbAuthors.Items.Add("All")
			AllAutExists = False
		End If
		
		' Reads until end of file; each line becomes one entry and one grid row.
		Do While Not EOF(1)
			
			inrecord = LineInput(1)
			
			' The eight commas let a record that is short of trailing fields still split into
			' twelve pieces: "3,Sunset,Ann,Nature" gives indices 0 to 11 with 4 to 11 empty. A
			' record with fewer than four fields runs past the array and ends in the error
			' handler.
			inrecord = inrecord & ",,,,,,,,"
			
			' Quotes are stripped because saving writes strings with WriteLine, which wraps them
			' in quotes.
			inrecord = Replace(inrecord, """", "")
			fields = Split(inrecord, ",")
			
			With grdTable1
				' Keeps the grid one row ahead of the record being written, so row lineNumber - 1 always
				' exists; saving skips that last row again.
				If lineNumber + 1 > .RowCount Then
					.Rows.Add()
				End If
				
				' The file holds the picture link as its fifth field, but the grid shows the total
				' in column 4 and moves the link to column 11; saving puts the link back in fifth
				' place.
				.Rows(lineNumber - 1).Cells(0).Value = Val(fields(0)) 'entrynumber
				.Rows(lineNumber - 1).Cells(1).Value = fields(1) 'entryname
				.Rows(lineNumber - 1).Cells(2).Value = fields(2) 'author
				.Rows(lineNumber - 1).Cells(3).Value = fields(3) 'category
				.Rows(lineNumber - 1).Cells(4).Value = fields(5) 'entrytotal 'empty point, created when file is doted into the program
				.Rows(lineNumber - 1).Cells(5).Value = fields(6) 'JudgesPoints
				.Rows(lineNumber - 1).Cells(6).Value = fields(7) 'Judges Points
				.Rows(lineNumber - 1).Cells(7).Value = fields(8) 'Judges Points
				.Rows(lineNumber - 1).Cells(8).Value = fields(9) 'Judges Points
				.Rows(lineNumber - 1).Cells(9).Value = fields(10) 'Judges Points
				.Rows(lineNumber - 1).Cells(10).Value = fields(11) 'Judges Points
				.Rows(lineNumber - 1).Cells(11).Value = fields(4) 'pic's link
			End With
			lineNumber = lineNumber + 1
		Loop 
		
		FileClose(1)
		
		Numofentries = lineNumber - 1
		NumofentriesTotal = Numofentries
		' ReDim gives indices 0 to NumofentriesTotal, one more than the loop below fills.
		ReDim Entry(NumofentriesTotal)
		
		
		For A = 0 To NumofentriesTotal - 1
			Entry(A).EntryNumber = grdTable1.Rows(A).Cells(0).Value
			Entry(A).EntryName = grdTable1.Rows(A).Cells(1).Value
			Entry(A).EntryAuthor = grdTable1.Rows(A).Cells(2).Value
			Entry(A).EntryCategory = grdTable1.Rows(A).Cells(3).Value
			' Val turns an empty total into 0, so an unjudged entry has EntryTotal 0 here while
			' its grid cell stays empty.
			Entry(A).EntryTotal = Val(grdTable1.Rows(A).Cells(4).Value)
			Entry(A).EntryLink = grdTable1.Rows(A).Cells(11).Value
		Next A
		
		Dim listCount, listIndex As Integer
		
		'Add authors from the BD to the combo list: frmMain/cmbAuthors
		' listCount tracks the list size as names are added, so an author repeated later in the file
		' matches the copy just added: with Ann, Bob, Ann the list ends as All, Ann, Bob.
		listCount = cmbAuthors.Items.Count
		For A = 0 To NumofentriesTotal - 1
			
			For listIndex = 0 To listCount - 1
				If Entry(A).EntryAuthor = cmbAuthors.Items.Item(listIndex).ToString Then
					GoTo NextAuthor
				End If
			Next listIndex
			cmbAuthors.Items.Add(Entry(A).EntryAuthor)
			listCount = listCount + 1
NextAuthor: 
		Next A
		
		'Add categories from the BD to the combo list: frmMain/cmbCategories
		listCount = cmbCategories.Items.Count
		' Same duplicate check as for authors, comparing each category against every item already
		' listed, "All" included.
		For A = 0 To NumofentriesTotal - 1
			For listIndex = 0 To listCount - 1
				If Entry(A).EntryCategory = cmbCategories.Items.Item(listIndex).ToString Then
					GoTo NextCategory
				End If
			Next listIndex
			cmbCategories.Items.Add(Entry(A).EntryCategory)
			listCount = listCount + 1
NextCategory: 
		Next A
		
		'Add categories from the BD to the combo list on frmAdd
		frmAdd.lstCategory.Items.Clear()
		' The add form gets the same categories minus "All", in list order.
		For A = 0 To cmbCategories.Items.Count
			If GetItemString(cmbCategories, A) <> "All" Then
				frmAdd.lstCategory.Items.Add(GetItemString(cmbCategories, A))
			End If
		Next A
		
		' start needs the grid and Entry filled first, since it searches the grid for the first
		' unjudged row.
		selectedrow = 0
		start()
		ScanNext()
		txtInputDemo.Focus()
		Exit Sub
errHandler: 
		FileClose(1)
		MsgBox("Problem with input file in listing categories. Check for its location and format.")
	End Sub
	
	
	
	''' <summary>
	''' Each character is one judge's score digit; the text grows until its length equals
	''' NumofJudges, then the whole string goes to ProcessInput.
	''' </summary>
	Private Sub txtInputDemo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInputDemo.TextChanged
		
		
		' This code handles the type-in of the score
		
		' A black first indicator box means input is blocked, so anything typed is thrown away on
		' both forms.
		If PictureForm.txtB1.BackColor = System.Drawing.Color.Black Then
			txtInputDemo.Text = ""
			PictureForm.txtInput.Text = ""
			Exit Sub
		End If
		
		' Locks the box once every judge has typed, so no extra digit slips in while the score is
		' processed.
		If Len(txtInputDemo.Text) = NumofJudges Then
			txtInputDemo.ReadOnly = True
		End If
		
		PictureForm.txtPicInfo.ForeColor = System.Drawing.Color.Red
		PictureForm.txtPicInfo.Text = ""
		PictureForm.txtPicInfo.Visible = False
		
		' These characters are checked on their own because IsNumeric would accept strings such as
		' "7.5" or "-3". The revote path hides the indicator boxes, clears the labels, shows its
		' message for ShowTime and the prompt for half a second, then returns focus to the picture
		' form's input.
		If InStr(txtInputDemo.Text, "+") > 0 Or InStr(txtInputDemo.Text, "-") > 0 Or InStr(txtInputDemo.Text, ".") > 0 Or InStr(txtInputDemo.Text, "*") > 0 Or InStr(txtInputDemo.Text, "/") > 0 Then
			' THIS CHECKS IF ONE OF THE TYPED CRAP HAS BUSTED INTO THE JUDGES' ENTRY
			If PictureForm.Visible Then
				With PictureForm
					.txtB1.SendToBack()
					.txtB2.SendToBack()
					.txtB3.SendToBack()
					.txtB4.SendToBack()
					.txtB5.SendToBack()
					.txtB6.SendToBack()
				End With
				
				PictureForm.txtPicInfo.Visible = True
				PictureForm.txtPicInfo.Text = "Revote requested..."
				
				' CleanJudgesInput empties this box, which raises TextChanged again with empty
				' text; that pass finds nothing to reject.
				CleanJudgesInput()
				Wait(ShowTime)
				
				PictureForm.txtPicInfo.ForeColor = System.Drawing.Color.Lime
				PictureForm.txtPicInfo.Text = "Enter your vote now"
				Wait(0.5)
				
				PictureForm.txtPicInfo.ForeColor = System.Drawing.Color.Red
				PictureForm.txtPicInfo.Text = ""
				
				PictureForm.txtPicInfo.Visible = False
				
				txtInputDemo.ReadOnly = False
				txtInputDemo.Text = ""
				PictureForm.txtInput.Text = ""
				PictureForm.txtInput.Focus()
				Exit Sub
			Else
				MsgBox("Revote requested...",  , "Revote")
				CleanJudgesInput()
				Exit Sub
			End If
		End If
		
		' Letters or other non-numeric text get the same revote sequence with a different message.
		If Len(txtInputDemo.Text) > 0 And Not IsNumeric(txtInputDemo.Text) Then
			If PictureForm.Visible Then
				With PictureForm
					.txtB1.SendToBack()
					.txtB2.SendToBack()
					.txtB3.SendToBack()
					.txtB4.SendToBack()
					.txtB5.SendToBack()
					.txtB6.SendToBack()
				End With
				
				PictureForm.txtPicInfo.Visible = True
				PictureForm.txtPicInfo.Text = "False entry, Revote!"
				
				CleanJudgesInput()
				Wait(ShowTime)
				
				PictureForm.txtPicInfo.ForeColor = System.Drawing.Color.Lime
				PictureForm.txtPicInfo.Text = "Enter your vote now"
				Wait(0.5)
				
				PictureForm.txtPicInfo.ForeColor = System.Drawing.Color.Red
				PictureForm.txtPicInfo.Text = ""
				
				PictureForm.txtPicInfo.Visible = False
				
				txtInputDemo.Text = ""
				PictureForm.txtInput.Text = ""
				PictureForm.txtInput.Focus()
				Exit Sub
			Else
				MsgBox("False entry, Revote!",  , "Revote")
				CleanJudgesInput()
				Exit Sub
			End If
		End If
		
		' In full screen, indicator box N comes forward when the Nth digit arrives, for up to six
		' judges.
		If ShowIndicators And FullScreen Then
			If Len(txtInputDemo.Text) = 1 Then
				PictureForm.txtB1.BringToFront()
			End If
			If Len(txtInputDemo.Text) = 2 Then
				PictureForm.txtB2.BringToFront()
			End If
			If Len(txtInputDemo.Text) = 3 Then
				PictureForm.txtB3.BringToFront()
			End If
			If Len(txtInputDemo.Text) = 4 Then
				PictureForm.txtB4.BringToFront()
			End If
			If Len(txtInputDemo.Text) = 5 Then
				PictureForm.txtB5.BringToFront()
			End If
			If Len(txtInputDemo.Text) = 6 Then
				PictureForm.txtB6.BringToFront()
			End If
		End If
		
		If lastentry = True Then
			CleanJudgesInput()
			Exit Sub
		End If
		
		Beep()
		
		System.Windows.Forms.Application.DoEvents()
		
		' Once the text has exactly one digit per judge, the last judge's label turns green and
		' the score is handed off.
		If Len(txtInputDemo.Text) = NumofJudges Then
			
			lblNum(NumofJudges - 1).BackColor = System.Drawing.Color.Green
			lblNum(NumofJudges - 1).ForeColor = System.Drawing.Color.Green
			System.Windows.Forms.Application.DoEvents()
			
			ProcessInput()
			Exit Sub
			
		ElseIf Len(txtInputDemo.Text) > NumofJudges Then 
			' too much info, clean the mess up
			response = MsgBox("False entry, Revote!",  , "Revote")
			txtInputDemo.Text = ""
			Exit Sub
			
		End If
		
		' Each block below turns green the label of the judge who just typed: with 5 judges and 3
		' digits, the length equals NumofJudges - 2, so lblNum(2) lights. Only six judges are
		' covered, and green text on green hides the digit.
		If NumofJudges > 1 Then
			If Len(txtInputDemo.Text) = NumofJudges - 1 Then
				lblNum(NumofJudges - 2).BackColor = System.Drawing.Color.Green
				lblNum(NumofJudges - 2).ForeColor = System.Drawing.Color.Green
			End If
		End If
		
		If NumofJudges > 2 Then
			If Len(txtInputDemo.Text) = NumofJudges - 2 Then
				lblNum(NumofJudges - 3).BackColor = System.Drawing.Color.Green
				lblNum(NumofJudges - 3).ForeColor = System.Drawing.Color.Green
			End If
		End If
		
		If NumofJudges > 3 Then
			If Len(txtInputDemo.Text) = NumofJudges - 3 Then
				lblNum(NumofJudges - 4).BackColor = System.Drawing.Color.Green
				lblNum(NumofJudges - 4).ForeColor = System.Drawing.Color.Green
			End If
		End If
		
		If NumofJudges > 4 Then
			If Len(txtInputDemo.Text) = NumofJudges - 4 Then
				lblNum(NumofJudges - 5).BackColor = System.Drawing.Color.Green
				lblNum(NumofJudges - 5).ForeColor = System.Drawing.Color.Green
			End If
		End If
		
		If NumofJudges > 5 Then
			If Len(txtInputDemo.Text) = NumofJudges - 5 Then
				lblNum(NumofJudges - 6).BackColor = System.Drawing.Color.Green
				lblNum(NumofJudges - 6).ForeColor = System.Drawing.Color.Green
			End If
		End If
		
		System.Windows.Forms.Application.DoEvents()
		
	End Sub
	
	
	''' <summary>
	''' Clears the marks start leaves behind: the red entry-number cell, the category column colour,
	''' the selection flag and the preview picture.
	''' </summary>
	Sub RemoveRedCol1()
		
		
		Dim counter As Short
		
		For counter = 0 To grdTable1.RowCount - 1
			If NumOfClicks = 1 Then
				grdTable1.Item(0, counter).Style.BackColor = System.Drawing.Color.DimGray
			Else
				grdTable1.Item(0, counter).Style.BackColor = System.Drawing.Color.LightGray
			End If
		Next counter
		
		For counter = 0 To grdTable1.RowCount - 1
			grdTable1.Item(3, counter).Style.BackColor = System.Drawing.Color.White
			RowSelected = False
		Next counter
		RowSelected = False
		PictureBox1.ImageLocation = ""
		lblFullScreen.Visible = False
		
		System.Windows.Forms.Application.DoEvents()
		
	End Sub
	
	
	''' <summary>
	''' Resets each judge label to red with no text and hides the sum, ready for a new vote;
	''' clearing txtInputDemo re-enters its TextChanged handler.
	''' </summary>
	Sub CleanJudgesInput()
		
		Dim A As Short
		
		For A = 0 To NumofJudges - 1
			lblNum(A).Text = ""
			lblNum(A).BackColor = System.Drawing.Color.Red
		Next A
		lblSum.Visible = False
		lblSum.Text = ""
		
		txtInputDemo.Text = ""
		System.Windows.Forms.Application.DoEvents()
		
		
	End Sub
	
	''' <summary>
	''' Picks the first row, in grid order, whose total cell is empty and readies it for scoring;
	''' rows before it that already have a total are painted lime.
	''' </summary>
	Sub start()
		
		
		RemoveRedCol1()
		
		' With fast pace unchecked nothing happens here; with it checked and in full screen, the
		' picture is cleared before the next entry.
		If chkFastPace.CheckState = System.Windows.Forms.CheckState.Unchecked Then
		ElseIf FullScreen Then
			PictureFormClean()
			PictureBox1.ImageLocation = ""
			lblFullScreen.Visible = False
		End If
		
		
		Dim A As Short
		
		For A = 0 To Numofentries - 1
			
			If grdTable1.Rows(A).Cells(4).Value > "" Then
				grdTable1.Rows(A).Cells(4).Style.BackColor = System.Drawing.Color.Lime
			End If
			
			If grdTable1.Rows(A).Cells(4).Value = "" Then
				
				' Rows numbered 0 (deleted, or with no entry number) are passed over, not scored.
				If grdTable1.Rows(A).Cells(0).Value.ToString = "0" Or grdTable1.Rows(A).Cells(0).Value.ToString = "" Then
					Continue For
				End If
				
				lastentry = False
				selectedrow = A
				
				grdTable1.Rows(A).Cells(0).Style.BackColor = System.Drawing.Color.Red
				PositionCursorInTable()
				
				RowSelected = True
				' The picture name is shown without its ".jpg" ending, e.g. sunset.jpg shows as
				' sunset.
				lblPicName.Text = grdTable1.Rows(A).Cells(1).Value.ToString.Replace(".jpg", "")
				lblAuthor2.Text = grdTable1.Rows(A).Cells(2).Value.ToString
				
				System.Windows.Forms.Application.DoEvents()
				
				' "No file" is what saving writes for an empty link, so both mean the entry has no
				' picture to show.
				If grdTable1.Rows(A).Cells(11).Value = "No file" Or grdTable1.Rows(A).Cells(11).Value = "" Then
					lblFullScreen.Visible = False
				Else
					ShowPicture()
				End If
				
				txtInputDemo.ReadOnly = False
				txtInputDemo.Focus()
				System.Windows.Forms.Application.DoEvents()
				
				' Stops at the first unjudged row; rows after it keep their colours until a later
				' call.
				Exit Sub
			End If
		Next A
		
		
		System.Windows.Forms.Application.DoEvents()
		' Reached only when every scorable row already has a total; input is locked and lastentry
		' makes the score handler discard further typing.
		lastentry = True
		
		lblPicName.Text = ""
		lblAuthor2.Text = ""
		
		txtInputDemo.ReadOnly = True
		
		MsgBox("All already judged", , "Already judged")
		Exit Sub
		
	End Sub
	
	''' <summary>
	''' Writes every grid row except the last back to the chosen file in the loader's field order.
	''' </summary>
	Public Sub smnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnSave.Click
		
		mStrAppPath = My.Application.Info.DirectoryPath & "\"
		
		On Error GoTo SaveError
		
		
		CommonDialog1Save.InitialDirectory = ""
		CommonDialog1Save.Filter = "List Files (*.csv)|*.csv|All Files (*.*)|*.*|Text Files (*.txt)|*.txt"
		CommonDialog1Save.FilterIndex = 1
		
		
		If CommonDialog1Save.ShowDialog() = DialogResult.Cancel Then Exit Sub
		Dim FileName As String = CommonDialog1Save.FileName
		
		Dim row, column As Short
		Dim values(11) As Object
		
		
		' Output mode replaces any existing file of that name.
		FileOpen(1, FileName, OpenMode.Output)
		
		' Stops at RowCount - 2 because the last grid row is the spare one the loader keeps ahead
		' of the data.
		For row = 0 To grdTable1.RowCount - 2
			For column = 0 To grdTable1.ColumnCount - 1
				' An empty link is saved as "No file", which start treats like an empty link after
				' the next load.
				If column = 11 Then
					If grdTable1.Item(11, row).Value = "" Then
						values(11) = "No file"
					Else
						values(11) = grdTable1.Item(11, row).Value ' file's link
					End If
				Else
					values(column) = grdTable1.Item(column, row).Value
				End If
			Next column
			' The link goes out fifth, between category and total, matching the field order
			' OpenFileAction reads.
			WriteLine(1, values(0), values(1), values(2), values(3), values(11), values(4), values(5), values(6), values(7), values(8), values(9), values(10)) 
		Next row
		
		FileClose(1)
		
		Exit Sub
' Any error while opening or writing the file lands here.
SaveError: 
		FileClose(1)
		MsgBox("Problem saving the file")
		Exit Sub
		
	End Sub
	
End Class
