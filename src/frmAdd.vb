' Appends one picture entry, typed into this dialog, to the main form's grid and to the Entry
' array, keeping the shared counters NumofentriesTotal and Numofentries in step, then calls
' SaveAddFile and hides the dialog. Adding works only while the main form's category filter shows
' All. Both buttons reset the fields to their designer defaults, so the hidden dialog is blank
' when shown again.
Friend Class frmAdd
	Inherits System.Windows.Forms.Form 'Add new entry to list
	
	Public Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
		'adds entries to list
		
		'Add only to complete list
		If MainForm.cmbCategories.Text <> "All" Then
			MsgBox("Entries can be added only to complete list. Select All in Categories and try addition again.")
		Else
			' An empty picture name adds nothing, yet SaveAddFile still runs and the dialog still
			' hides.
			If txtPicName.Text <> "" Then
				NumofentriesTotal = NumofentriesTotal + 1
				Numofentries = Numofentries + 1
				MainForm.grdTable1.Rows.Add()
				' The new row index is NumofentriesTotal - 1, so with 5 entries the count becomes
				' 6 and row index 5 gets entry number 6.
				MainForm.grdTable1.Item(0, NumofentriesTotal - 1).Value = Val(NumofentriesTotal)
				MainForm.grdTable1.Item(1, NumofentriesTotal - 1).Value = txtPicName.Text
				MainForm.grdTable1.Item(2, NumofentriesTotal - 1).Value = txtPicAuthor.Text
				MainForm.grdTable1.Item(3, NumofentriesTotal - 1).Value = lstCategory.Text
				MainForm.grdTable1.Item(4, NumofentriesTotal - 1).Value = ""
				MainForm.grdTable1.Item(5, NumofentriesTotal - 1).Value = ""
				MainForm.grdTable1.Item(6, NumofentriesTotal - 1).Value = ""
				MainForm.grdTable1.Item(7, NumofentriesTotal - 1).Value = ""
				MainForm.grdTable1.Item(8, NumofentriesTotal - 1).Value = ""
				MainForm.grdTable1.Item(9, NumofentriesTotal - 1).Value = ""
				MainForm.grdTable1.Item(10, NumofentriesTotal - 1).Value = ""
				MainForm.grdTable1.Item(11, NumofentriesTotal - 1).Value = txtPicAddress.Text
				' Keeps exactly one grid row after the last entry.
				MainForm.grdTable1.RowCount = NumofentriesTotal + 1
				' Preserve keeps the existing records, and upper bound NumofentriesTotal leaves
				' room for the new record at index NumofentriesTotal - 1.
				ReDim Preserve Entry(NumofentriesTotal)
				Entry(NumofentriesTotal - 1).EntryNumber = NumofentriesTotal
				Entry(NumofentriesTotal - 1).EntryName = txtPicName.Text
				Entry(NumofentriesTotal - 1).EntryAuthor = txtPicAuthor.Text
				Entry(NumofentriesTotal - 1).EntryCategory = lstCategory.Text
				Entry(NumofentriesTotal - 1).EntryLink = txtPicAddress.Text
				MsgBox("This modified input file will be saved under its original name plus _ItemsAdded name.")
				txtPicName.Text = ""
				txtPicAuthor.Text = ""
				txtPicAddress.Text = "No file"
				lstCategory.Text = ""
			End If
			' Save items added.
			Call SaveAddFile()
			Me.Hide()
		End If
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		'quits window of adding entries
		
		txtPicName.Text = ""
		txtPicAuthor.Text = ""
		txtPicAddress.Text = "No file"
		lstCategory.Text = ""
		Me.Hide()
	End Sub
	
	Private Sub frmAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'empty
	End Sub
End Class
