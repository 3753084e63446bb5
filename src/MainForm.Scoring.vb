' Scores one competition entry at a time from a string of judge digits, writes the total and
' per-judge digits into the entries grid and the Entry records, and refreshes the standings and
' top-ten lists. ScanNext shows the scan dialog, finds the scanned entry number in grid column 0
' and runs the preparation chain for judging. ProcessInput scores the selected row, advances to
' the next row and calls ScanNext again, so the two alternate until the dialog is cancelled or the
' last entry is judged. Shared state such as selectedrow, NumofJudges and the scoring option flags
' lives outside this class and is read on every call.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
	Public Sub ProcessInput()
		lblSum.Visible = False
		lblSum.Text = ""
		If chkFastPace.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			PictureBox1.Visible = False
		End If
		If chkFastPace.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			lblFullScreen.Visible = False
		End If
		lblSum.Visible = True
		Dim i, j As Short
		Dim TempTotal As Single
		For i = 0 To NumofJudges - 1
			' Each judge contributes exactly one character, so a score above 9 cannot be entered;
			' a missing character leaves the label empty and Val reads it as 0.
			lblNum(i).Text = Mid(txtInputDemo.Text, i + 1, 1)
		Next 
		' Unused judge slots are zeroed so the six-label sum below counts only active judges.
		If NumofJudges < 6 Then
			For i = NumofJudges To 5
				lblNum(i).Text = "0"
			Next 
		End If
		lblSum.Text = Str(Val(lblNum(0).Text) + Val(lblNum(1).Text) + Val(lblNum(2).Text) + (Val(lblNum(3).Text) + Val(lblNum(4).Text) + Val(lblNum(5).Text)))
		If grdTable1.Item(4, selectedrow).Value = "Total" Then
			MsgBox("All judged. If you want to rejudge any entry, click the proper line first.")
			Exit Sub
		End If
		' A tie is broken by appending the new sum as extra decimal places, chosen by the
		' character length of the old total: 15 with a new sum of 14 gives 15.14, then 15.14
		' rescored to 12 gives 15.1412.
		If grdTable1.Item(3, selectedrow).Value.ToString = "A Tie" Then
			TempTotal = Val(grdTable1.Item(4, selectedrow).Value)
			' A seven-character total is first rounded to two decimals, so 15.1412 becomes 15.14
			' before the next rescore is appended.
			If Len(CStr(TempTotal)) = 7 Then TempTotal = Val(Format(TempTotal, "00.00"))
			If Len(CStr(TempTotal)) = 1 Then lblSum.Text = TempTotal + (Val(lblSum.Text) / 100)
			If Len(CStr(TempTotal)) = 2 Then lblSum.Text = TempTotal + (Val(lblSum.Text) / 100)
			If Len(CStr(TempTotal)) = 4 Then lblSum.Text = Format(TempTotal + (Val(lblSum.Text) / 10000), "00.0000")
			If Len(CStr(TempTotal)) = 5 Then lblSum.Text = Format(TempTotal + (Val(lblSum.Text) / 10000), "00.0000")
			If Len(CStr(TempTotal)) = 7 Then lblSum.Text = Format(TempTotal + (Val(lblSum.Text) / 10000), "00.0000")
		Else
			TempTotal = 0
			Dim nonzeroCount As Short
			nonzeroCount = 0
			For i = 0 To NumofJudges - 1
				TempTotal = TempTotal + Val(lblNum(i).Text)
				If Val(lblNum(i).Text) > 0 Then
					nonzeroCount = nonzeroCount + 1
				End If
			Next 
			If AbstainBy0Vote Then
				Dim fillby0value As Short
				If (nonzeroCount < NumofJudges And nonzeroCount > 0) Then
					' Abstentions (zeros) are filled with the average of the nonzero scores
					' rounded up: scores 7, 8, 0 give Int(7.5 - 0.01) + 1 = 8 and a total of 23,
					' while an exact average of 7 stays 7.
					fillby0value = Int(TempTotal / nonzeroCount - 0.01) + 1
					TempTotal = TempTotal + ((NumofJudges - nonzeroCount) * fillby0value)
				Else
					' Reached when no judge gave a nonzero score; if every judge scored, nonzeroCount
					' equals NumofJudges and nothing needs filling.
					If nonzeroCount < NumofJudges Then
						PictureForm.Hide()
						MsgBox("All entries were 0")
						CleanJudgesInput()
						Exit Sub
					End If
				End If
				For i = 0 To NumofJudges - 1
					If Val(lblNum(i).Text) = 0 Then
						lblNum(i).Text = Trim(Str(fillby0value))
					End If
				Next 
			End If
			' Six passes of an adjacent swap sort the labels in descending order, so index 0 holds
			' the highest score and the last active index the lowest; any filled-in abstention
			' values take part.
			If DeleteHighAndLow Then
				For j = 0 To 5
					For i = 0 To NumofJudges - 2
						If Val(lblNum(i).Text) < Val(lblNum(i + 1).Text) Then
							Dim temp As String
							temp = lblNum(i).Text
							lblNum(i).Text = lblNum(i + 1).Text
							lblNum(i + 1).Text = temp
						End If
					Next 
				Next 
				' For 9, 7, 5 this leaves 7.
				TempTotal = (TempTotal - Val(lblNum(0).Text) - Val(lblNum(NumofJudges - 1).Text))
			End If
			lblSum.Text = TempTotal
			' Grid columns 5 onward receive the digits as they now stand, which is sorted order
			' when high and low were dropped.
			For i = 5 To 4 + NumofJudges
				grdTable1.Item(i, selectedrow).Value = lblNum(i - 5).Text
			Next 
		End If
		lblSum.Visible = True
		
		If DisplayScores Then
			For i = 0 To NumofJudges - 1
				lblNum(i).ForeColor = System.Drawing.Color.Black
			Next 
		End If
		Dim entryIndex As Short
		With grdTable1
			.Item(4, selectedrow).Value = lblSum.Text
			.Item(4, selectedrow).Style.BackColor = System.Drawing.Color.Lime
			' A row with no entry number gets only its grid total; the Entry record, output file
			' and lists are left untouched.
			If .Item(0, selectedrow).Value.ToString = "" Then
				RemoveRedCol1()
				Exit Sub
			End If
			' Entry keeps the file's order, so a sorted or filtered row finds its record by number.
			entryIndex = Val(.Item(0, selectedrow).Value) - 1
			Entry(entryIndex).EntryTotal = Val(lblSum.Text)
			Entry(entryIndex).EntryJ1 = Val(lblNum(0).Text)
			Entry(entryIndex).EntryJ2 = Val(lblNum(1).Text)
			Entry(entryIndex).EntryJ3 = Val(lblNum(2).Text)
			Entry(entryIndex).EntryJ4 = Val(lblNum(3).Text)
			Entry(entryIndex).EntryJ5 = Val(lblNum(4).Text)
			Entry(entryIndex).EntryJ6 = Val(lblNum(5).Text)
		End With
		SaveOutputFile()


		If chkStanding.Checked = True Then
			frmResults.Visible = True
		Else
			frmResults.Visible = False
		End If

		'Redo of the listbox in the Forms.Results:
		'Before redoing the list box, it's necessary to remove entries that have changed!!!
		Dim lineCount As Short
		lineCount = frmStanding.lstImmediate.Items.Count
		Dim entryNumberText As String
		' Any earlier standing line for this entry is removed by reading the three digits two
		' characters after "#", which match the zero-padded entry number.
		If lineCount > 0 Then
			For j = lineCount - 1 To 0 Step -1
				entryNumberText = Mid(frmStanding.lstImmediate.Items(j), InStr(frmStanding.lstImmediate.Items(j), "#") + 2, 3)
				If entryNumberText = Format(grdTable1.Item(0, selectedrow).Value, "000") Then
					frmStanding.lstImmediate.Items.RemoveAt(j)
				End If
			Next
		End If

		' The line starts with 100 minus the total as a sort key, so ordering by text ranks higher
		' totals first: a total of 23 gives "77.0000, 23 points, Entry # 005, ...".
		frmStanding.lstImmediate.Items.Add(Format(100 - Entry(entryIndex).EntryTotal, "00.0000") + ", " + CStr(Entry(entryIndex).EntryTotal) + " points, Entry # " + Format(grdTable1.Item(0, selectedrow).Value, "000") + ", " & grdTable1.Item(2, selectedrow).Value & ", " & grdTable1.Item(1, selectedrow).Value)
		frmResults.lstResults.Items.Clear()
		lineCount = frmStanding.lstImmediate.Items.Count
		If lineCount > 10 Then lineCount = 10
		For j = 0 To lineCount - 1
			' Starting at character 10 drops the nine-character key and its comma and space, so
			' the results list shows only points and entry details.
			frmResults.lstResults.Items.Add(Mid(frmStanding.lstImmediate.Items(j), 10))
		Next
		If FullScreen Then
			With PictureForm
				.txtB1.SendToBack()
				.txtB2.SendToBack()
				.txtB3.SendToBack()
				.txtB4.SendToBack()
				.txtB5.SendToBack()
				.txtB6.SendToBack()
				.txtPoints.Visible = True
				.txtPoints.Text = lblSum.Text
				.txtPoints.BringToFront()
				If ShowIndicators Then
					' The points overlay stays up for ShowTime only when indicators are enabled;
					' otherwise it is cleared at once.
					Wait(ShowTime)
				End If
				.txtPoints.Visible = False
				.txtPoints.Text = ""
				.txtPoints.SendToBack()
				.PictureBox1.ImageLocation = ""
				If chkFastPace.CheckState = System.Windows.Forms.CheckState.Unchecked Then
					.Hide()
				End If
			End With
		Else
			Wait(ShowTime)
		End If

		' The last entry resets the selection and calls start instead of prompting for another
		' scan.
		If selectedrow = Numofentries Then
			grdTable1.Item(1, selectedrow).Style.BackColor = System.Drawing.Color.White 'back to white
			RowSelected = False
			lblPicName.Text = "This was the last entry"
			lblAuthor2.Text = ""
			response = MsgBox("Entry judged, this was the last entry", 0, "OK")
			CleanJudgesInput()
			Call start()
			Exit Sub
		End If
		
		Call RemoveRedCol1()
		' The row index stops at RowCount - 2, so judging never moves onto the grid's final row.
		If selectedrow < (grdTable1.RowCount - 2) Then selectedrow = selectedrow + 1
		' Deleted or blank rows are skipped for highlighting but ScanNext still runs, so the
		' operator can scan a different entry.
		If grdTable1.Item(0, selectedrow).Value.ToString <> "Deleted" And grdTable1.Item(0, selectedrow).Value.ToString <> "" Then
			grdTable1.Item(0, selectedrow).Style.BackColor = System.Drawing.Color.Red
			RowSelected = True
			lblPicName.Text = grdTable1.Item(1, selectedrow).Value.ToString.Replace(".jpg", "")
			lblAuthor2.Text = grdTable1.Item(2, selectedrow).Value.ToString
			PictureBox1.ImageLocation = grdTable1.Item(11, selectedrow).Value.ToString
			If FullScreen Then
				lblFullScreen.Visible = True
			End If
		End If
		ScanNext()

	End Sub

	''' <summary>
	''' Clears the full-screen picture form's overlays and image; in fast-pace mode the form stays
	''' open so the next picture can replace it.
	''' </summary>
	Public Sub PictureFormClean()
		With PictureForm
			.txtB1.SendToBack()
			.txtB2.SendToBack()
			.txtB3.SendToBack()
			.txtB4.SendToBack()
			.txtB5.SendToBack()
			.txtB6.SendToBack()
			.txtPoints.Text = ""
			.txtInfo.Text = ""
			.txtInfo.Visible = False
			.txtPoints.SendToBack()
			.PictureBox1.ImageLocation = ""
		End With
		PictureForm.txtPicInfo.Visible = False
		If chkFastPace.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			PictureForm.Hide()
		End If
	End Sub

	Public Sub ScanNext()
		If FullScreen Then
			Call PictureFormClean()
		End If
		PictureBox1.ImageLocation = ""
		lblFullScreen.Visible = False
		Call CleanJudgesInput()
		' ScanClicked is consumed once here, showing the current row's picture before the dialog
		' opens unless column 11 is empty or "No file".
		If ScanClicked Then
			ScanClicked = False
			grdTable1.Rows(selectedrow).Cells.Item(0).Style.BackColor = System.Drawing.Color.Red 'red
			Application.DoEvents()
			If grdTable1.Rows(selectedrow).Cells.Item(11).Value.ToString = "No file" Or grdTable1.Rows(selectedrow).Cells.Item(11).Value.ToString = "" Then
				lblFullScreen.Visible = False
			Else
				ShowPicture()
			End If
		End If

AskAgain:
		VB6.SetDefault(frmScan.cmdOK, True)
		' frmScan is modal and leaves its result in ScanInput: "Cancel", "Rejudge", "DoNext" or an
		' entry number.
		frmScan.ShowDialog()
		frmScan.txtScan.Select()
		If ScanInput = "Cancel" Then
			txtInputDemo.ReadOnly = True
			With PictureForm
				.txtPicInfo.Text = ""
				RemoveRedCol1()
			End With
			Exit Sub
		ElseIf ScanInput = "Rejudge" Then
			txtInputDemo.ReadOnly = True
			With PictureForm
				.txtPicInfo.Text = ""
			End With
			Exit Sub
		ElseIf ScanInput = "DoNext" Then
			' DoNext judges the already selected row without searching the grid.
			grdTable1.Item(0, selectedrow).Style.BackColor = System.Drawing.Color.Red
			Call PositionCursorInTable()
			' The preparation steps must run in this order, and an invalid entry stops before
			' ties, pictures or judging setup are touched.
			Call CheckForValidEntry()
			If EntryNotValid Then
				Exit Sub
			End If
			Call CheckForTiesAndRejudge()
			If ScanCancelled Then Exit Sub
			Call CheckForPicture()
			Call GetReadyToJudge()
			Exit Sub
		End If
		Dim scannedNumber As Single
		Dim rowCount, i As Short
		scannedNumber = Val(ScanInput)
		Call RemoveRedCol1()
		' Val yields 0 for non-numeric text, so text and a scanned 0 are both rejected here.
		If scannedNumber = 0 Then
			MsgBox("The first column must be a number...")
			Exit Sub
		Else
			' Any runtime error during the row search jumps to error1 and ends the scan without
			' reprompting.
			On Error GoTo error1
			rowCount = grdTable1.RowCount
			For i = 0 To rowCount - 1
				If grdTable1.Rows(i).Cells(0).Value = Val(ScanInput) Then
					selectedrow = i
					Call PositionCursorInTable()
					Call CheckForValidEntry()
					If EntryNotValid Then
						Exit Sub
					End If
					Call CheckForTiesAndRejudge()
					If ScanCancelled Then Exit Sub
					Call CheckForPicture()
					Call GetReadyToJudge()
					Exit Sub
				End If
			Next 
			RemoveRedCol1()
			lblAuthor2.Text = ""
			lblPicName.Text = ""
			txtInputDemo.ReadOnly = True
			response = MsgBox("Scanned entry is not included in the input file. Upload appropriate file, or select different entry.", 0, "Unknown entry")
			' An unknown number shows the dialog again instead of returning.
			GoTo AskAgain
 
error1:
			MsgBox("Scanned input was out if range. Check for the validity of the entry!")
			Exit Sub
		End If
	End Sub

	''' <summary>
	''' Lays out the judge labels across the space left of the grid; more than six judges leaves the
	''' layout unchanged.
	''' </summary>
	Public Sub NumofJudgesChange()
		If NumofJudges > 6 Then
			Exit Sub
		End If
		Dim labelWidth As Short
		Dim i As Short
		For i = 0 To 5
			lblNum(i).Visible = False
			lblNum(i).Text = ""
		Next 
		' With the grid at X = 700 and six judges, each label is 100 wide and labels start at 40,
		' 145, 250 and so on, leaving a 5-pixel gap.
		labelWidth = Int(grdTable1.Location.X / (NumofJudges + 1))
		For i = 0 To NumofJudges - 1
			lblNum(i).Left = Int(0.4 * labelWidth + i * 1.05 * labelWidth)
			lblNum(i).Width = labelWidth
			lblNum(i).Visible = True
		Next 
	End Sub
	
	''' <summary>
	''' Returns conSuccess (1) when Dir finds a normal file matching path, otherwise conFailure (0).
	''' </summary>
	Public Function FileExists(ByRef path As String) As Integer
		If Dir(path, FileAttribute.Normal) <> "" Then
			FileExists = conSuccess
		Else
			FileExists = conFailure
		End If
	End Function
	
	Public Sub OpenClubsDatabase()
		Dim LineText As String
		Dim i As Short
		Dim fields As Object
		mStrAppPath = Application.StartupPath

		'full path to the database.
		On Error GoTo UnableToOpenClubsDatabase
		' Each line is read as initials, a comma and a full name; only the first two fields are
		' kept and the entries fill from index 0.
		FileOpen(1, mStrAppPath & "\ClubsDatabase.csv", OpenMode.Input)
		Dim count As Short = 0
		Do While Not EOF(1) ' Loop until end of line.
			LineText = LineInput(1)
			fields = Split(LineText, ",")
			Initials(count) = fields(0)
			FullName(count) = fields(1)
			count = count + 1
		Loop
		FileClose(1)
		GuessNames = count
		Exit Sub
	
' When the file cannot be read, a built-in flat list of alternating initials and names is used
' instead.
UnableToOpenClubsDatabase: 
		FileClose(1)
		i = 1
		LineText = "AC,Alice Carver,AW,Arlo Warner,BA,Blake Ashford,BB,Bonnie Barlow,BR,Bert Radley,CD,Clara Dorsey,CF,Cyril Fenwick,CL,Celia Lindqvist,CW,Colin Whitby,DB,Della Bramley,DC,Dorian Cartwright,DaM,Drew Merriweather,DoM,Doreen Maddox,DP,Drew Pemberton,EH,Elmer Hollis,FA,Felix Ainsworth,GW,Greta Wexley,JO,June Oakley,JR,Joyce Rutledge,JS,Jasper Stroud,KC,Kara Conley,LC,Lena Crowley,MB,Mabel Brinkley,MC,Maud Calloway,MF,Milo Fairbanks,MG,Mason Garrick,MK,Marta Jo Kessler,ML,Morris Lytton,MV,Myles Vickery,MW,Mason Warner,NL,Nolan Lindqvist,NS,Nolan Sheridan,NV,Nora Vance,PS,PJ Sutcliffe,SB,Silas Burgess,TH,Trent Holloway,VE,Victor Ellery,BuB,Bud Bellamy,DA,Dana Alderton,DiM,Dana Mercer,SS,Sadie Stanton,WO,Wendell Orton,JM,Jonah Marlow,TJ,Tobias Jarrett,RS,Rupert Sayles,PC,Perry Colfax,AMH,add more here,,,,,,,,,,,,,,,,,,,,,"
		fields = Split(LineText, ",")
		' Pairs are taken from positions i - 1 and i and stored at index (i - 1) / 2, so the first
		' pair lands at index 0, as in the file; the loop ends at the first empty name field.
		Do Until fields(i) = ""
			Initials((i - 1) / 2) = fields(i - 1)
			FullName((i - 1) / 2) = fields(i)
			i = i + 2
		Loop 
		GuessNames = (i - 1) / 2
	End Sub
	
End Class
