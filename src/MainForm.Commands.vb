' Runs the judging window: it fills grdTable1 from the shared Entry records, filters them by
' author, sorts them, marks tied totals, deletes entries and writes the changed list, starts score
' scanning and switches the colour scheme. Load fixes the judge count at 3, places the judge score
' labels, fills the sort choices and prepares the helper forms, then opens the model file and the
' clubs database. The Open menu then reads an input file through OpenFileAction. The handlers
' share selectedrow, RowSelected and Numofentries, so Delete needs a selected row, and the tie
' search relies on Numofentries matching the rows ShowAllAuthors filled. Grid columns are used by
' position: 0 number, 1 name, 2 author, 3 category, 4 total, 5 to 10 judges one to six, 11 link.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.ControlChars

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from Entry for the author chosen in cmbAuthors and sets Numofentries to
    ''' the number of rows filled. Zero totals and zero judge scores leave their cells blank,
    ''' because the rows were just cleared.
    ''' </summary>
    Private Sub ShowAllAuthors()
        grdTable1.Rows.Clear()
        Dim i, lastRow As Short

        With grdTable1
            ' Makes room for every entry plus one spare row before filling, so the filtered branch
            ' can write rows without growing the grid.
            .RowCount = NumofentriesTotal + 1
            If cmbAuthors.Text = "All" Then
                ' In the All case every entry is shown, in Entry order from row 0.
                Numofentries = NumofentriesTotal
                For i = 0 To NumofentriesTotal - 1
                    .Item(0, i).Value = CStr(Entry(i).EntryNumber)
                    .Item(1, i).Value = Entry(i).EntryName
                    .Item(2, i).Value = Entry(i).EntryAuthor
                    .Item(3, i).Value = Entry(i).EntryCategory
                    If Entry(i).EntryTotal <> 0 Then
                        .Item(4, i).Value = CStr(Entry(i).EntryTotal)
                    End If
                    If Entry(i).EntryJ1 <> 0 Then
                        .Item(5, i).Value = CStr(Entry(i).EntryJ1)
                    End If
                    If Entry(i).EntryJ2 <> 0 Then
                        .Item(6, i).Value = CStr(Entry(i).EntryJ2)
                    End If
                    If Entry(i).EntryJ3 <> 0 Then
                        .Item(7, i).Value = CStr(Entry(i).EntryJ3)
                    End If
                    If Entry(i).EntryJ4 <> 0 Then
                        .Item(8, i).Value = CStr(Entry(i).EntryJ4)
                    End If
                    If Entry(i).EntryJ5 <> 0 Then
                        .Item(9, i).Value = CStr(Entry(i).EntryJ5)
                    End If
                    If Entry(i).EntryJ6 <> 0 Then
                        .Item(10, i).Value = CStr(Entry(i).EntryJ6)
                    End If
                    .Item(11, i).Value = Entry(i).EntryLink
                Next i
            Else
                ' lastRow is the last row written; matching entries are packed from row 0 regardless
                ' of where they sit in Entry.
                lastRow = -1
                For i = 0 To NumofentriesTotal - 1
                    If Entry(i).EntryAuthor = cmbAuthors.Text Then
                        lastRow = lastRow + 1
                        ' Unlike the All branch, the entry number is stored as its raw value
                        ' rather than through CStr.
                        .Item(0, lastRow).Value = Entry(i).EntryNumber
                        .Item(1, lastRow).Value = Entry(i).EntryName
                        .Item(2, lastRow).Value = Entry(i).EntryAuthor
                        .Item(3, lastRow).Value = Entry(i).EntryCategory
                        If Entry(i).EntryTotal <> 0 Then
                            .Item(4, lastRow).Value = CStr(Entry(i).EntryTotal)
                        End If
                        If Entry(i).EntryJ1 <> 0 Then
                            .Item(5, lastRow).Value = CStr(Entry(i).EntryJ1)
                        End If
                        If Entry(i).EntryJ2 <> 0 Then
                            .Item(6, lastRow).Value = CStr(Entry(i).EntryJ2)
                        End If
                        If Entry(i).EntryJ3 <> 0 Then
                            .Item(7, lastRow).Value = CStr(Entry(i).EntryJ3)
                        End If
                        If Entry(i).EntryJ4 <> 0 Then
                            .Item(8, lastRow).Value = CStr(Entry(i).EntryJ4)
                        End If
                        If Entry(i).EntryJ5 <> 0 Then
                            .Item(9, lastRow).Value = CStr(Entry(i).EntryJ5)
                        End If
                        If Entry(i).EntryJ6 <> 0 Then
                            .Item(10, lastRow).Value = CStr(Entry(i).EntryJ6)
                        End If
                        .Item(11, lastRow).Value = Entry(i).EntryLink
                    End If
                Next i
                ' The grid is shrunk to the matches plus one spare row. For example, 3 matches leave
                ' lastRow = 2, RowCount 4 and Numofentries 3. With no match, lastRow is forced to 0,
                ' giving RowCount 2 and Numofentries 1.
                If lastRow = -1 Then lastRow = 0
                .RowCount = lastRow + 2
                Numofentries = lastRow + 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Blanks the selected entry both in the grid and in Entry, then saves the list through
    ''' SaveDeleteFile. It refuses when no row is selected or when a category filter is active.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        Dim DeletedEntryIndex As Object = ""
        Call CleanInfo()

        ' RowSelected must have been set by a row selection; it is cleared again below, so each
        ' deletion needs a fresh selection.
        If RowSelected = False Then
            MsgBox("Nothing was selected")
            Exit Sub
        End If

        If cmbCategories.Text <> "All" Then
            MsgBox("Entries can be deleted only from complete list. Select All in Categories" & " and try deletion again.")
            Exit Sub
        End If
        ' Rejects negative rows, rows past the grid's last row, and rows whose number is 0 (the
        ' spare row or one already deleted) before selectedrow is used as a row index.
        If selectedrow >= grdTable1.RowCount Or selectedrow < 0 OrElse Val(grdTable1.Item(0, selectedrow).Value) = 0 Then
            MsgBox("Nothing was selected")
            Exit Sub
        End If
        response = MsgBox("Selected entry will be deleted. Modified input file will be saved" & " under its original name plus _ItemsDeleted name. Is that OK?", MsgBoxStyle.OkCancel)
        ' Cancel leaves the grid, Entry and the selection untouched.
        If response = MsgBoxResult.Cancel Then Exit Sub
        RowSelected = False
        lblPicName.Text = ""
        lblAuthor2.Text = ""

        'delete the file (mark as ready for deletion)
        DeletedEntryIndex = Val(grdTable1.Item(0, selectedrow).Value) - 1
        ' The row keeps its place in the grid, but its number becomes 0 and its name becomes
        ' Deleted, marking it for the save.
        grdTable1.Item(0, selectedrow).Value = Val("0")
        grdTable1.Item(1, selectedrow).Style.BackColor = System.Drawing.Color.White
        grdTable1.Item(1, selectedrow).Value = "Deleted"
        Entry(DeletedEntryIndex).EntryName = "Deleted"
        Entry(DeletedEntryIndex).EntryAuthor = ""
        Entry(DeletedEntryIndex).EntryCategory = ""
        Entry(DeletedEntryIndex).EntryTotal = 0
        Entry(DeletedEntryIndex).EntryJ1 = 0
        Entry(DeletedEntryIndex).EntryJ2 = 0
        Entry(DeletedEntryIndex).EntryJ3 = 0
        Entry(DeletedEntryIndex).EntryJ4 = 0
        Entry(DeletedEntryIndex).EntryJ5 = 0
        Entry(DeletedEntryIndex).EntryJ6 = 0
        Entry(DeletedEntryIndex).EntryLink = ""

        Dim j As Short
        With grdTable1
            ' Columns from 2 onward (author, category, total, scores, link) are cleared; columns 0
            ' and 1 keep the deletion marks set above.
            For j = 2 To .ColumnCount - 1
                .Item(j, selectedrow).Value = ""
            Next j

            Call SaveDeleteFile()
        End With
    End Sub
    ''' <summary>
    ''' Sorts rows by total, highest first, and writes "A Tie" in the category column of every
    ''' scored row whose total equals the row above or below it.
    ''' </summary>
    Private Sub cmdFindties_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFindties.Click

        ' At least two entries are needed for any pair to compare.
        If Numofentries < 2 Then
            MsgBox("You don't have enough entries to use this function")
            Exit Sub
        End If
        Call CleanInfo()
        Dim i As Short
        Dim rowTotal, totalAbove, totalBelow As Single

        With grdTable1
            ' Scrolls back to the first row so the sorted top results are in view.
            grdTable1.FirstDisplayedScrollingRowIndex = 0
            For i = 0 To grdTable1.RowCount - 1
                ' Totals are sorted as text, so a one-character total gets a leading zero. For
                ' example, "7" becomes "07", which then sorts below "12" instead of above it.
                If Len(grdTable1.Item(4, i).Value) = 1 Then grdTable1.Item(4, i).Value = Trim("0" & Trim(Str(grdTable1.Item(4, i).Value)))
            Next i
            .Sort(Total, System.ComponentModel.ListSortDirection.Descending)
        End With

        Call CleanJudgesInput()
        For i = 0 To grdTable1.RowCount - 1
            ' The category column is emptied so it can carry the tie marks; the categories stay in
            ' Entry.
            grdTable1.Item(3, i).Value = ""
        Next i

        ' If the second row has no total, there is no second scored entry to compare, so no tie is
        ' marked.
        If Convert.ToString(grdTable1.Item(4, 1).Value) = "" Then Exit Sub

        With grdTable1
            For i = 0 To Numofentries - 1
                selectedrow = i
                ' Val reads padded text back as a number, so "07" gives 7.
                rowTotal = Val(.Item(4, selectedrow).Value)
                If selectedrow > 0 Then
                    totalAbove = Val(.Item(4, selectedrow - 1).Value)
                Else
                    totalAbove = 0
                End If
                ' This test always passes inside the loop, so the last entry is compared with the
                ' spare row that ShowAllAuthors leaves after the entries; a blank cell reads as 0.
                If selectedrow < Numofentries Then
                    totalBelow = Val(.Item(4, selectedrow + 1).Value)
                Else
                    totalBelow = 0
                End If
                ' The rowTotal > 0 test keeps unscored entries from tying with one another. For
                ' totals 25, 25, 22, rows 0 and 1 are marked and row 2 is not. The loop also leaves
                ' selectedrow on the last entry.
                If (rowTotal > 0) And ((rowTotal = totalAbove) Or (rowTotal = totalBelow)) Then
                    .Item(3, selectedrow).Value = "A Tie"
                End If
            Next i
        End With
    End Sub
	
	''' <summary>
	''' Starts a scan. The full-screen picture view is cleared first, then the info area and red
	''' marks, before ScanNext runs.
	''' </summary>
	Private Sub cmdScan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdScan.Click
		
		If FullScreen = True Then
            Call PictureFormClean()
		End If
		
        Call CleanInfo()
        Call RemoveRedCol1()
        ' The flags are reset before ScanNext, so it sees a scan that the button started and that
        ' has not been cancelled.
        ScanCancelled = False
		ScanClicked = True
		ScanNext()
	End Sub
	
	
	''' <summary>
	''' Sorts the grid by the column named in cmbSort, then calls start.
	''' </summary>
	Private Sub cmdSort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSort.Click

        Dim i As Short
        Select Case cmbSort.Text
            Case "Total"
                For i = 0 To grdTable1.RowCount - 1
                    ' Pads one-character totals with a zero so the text sort orders them by value,
                    ' as in cmdFindties_Click.
                    If Len(grdTable1.Item(4, i).Value) = 1 Then grdTable1.Item(4, i).Value = "0" & grdTable1.Item(4, i).Value
                Next i
                grdTable1.Sort(Total, System.ComponentModel.ListSortDirection.Descending)
            Case "Pic_Name"
                ' Name, author and category alternate direction on each click. At clicknum 0 the
                ' sort is ascending and the counter becomes 1; the next click sorts descending and
                ' resets it to 0.
                If clicknum = 0 Then
                    grdTable1.Sort(PictureName, System.ComponentModel.ListSortDirection.Ascending)
                End If
                If clicknum = 1 Then
                    grdTable1.Sort(PictureName, System.ComponentModel.ListSortDirection.Descending)
                End If
            Case "Pic_#"
                ' Entry number, total and the judge columns always sort in one fixed direction;
                ' the judge columns sort highest first.
                grdTable1.Sort(NumberNum, System.ComponentModel.ListSortDirection.Ascending)
            Case "Author"
                If clicknum = 0 Then
                    grdTable1.Sort(Author, System.ComponentModel.ListSortDirection.Ascending)
                End If
                If clicknum = 1 Then
                    grdTable1.Sort(Author, System.ComponentModel.ListSortDirection.Descending)
                End If
            Case "Category"
                If clicknum = 0 Then
                    grdTable1.Sort(Category, System.ComponentModel.ListSortDirection.Ascending)
                End If
                If clicknum = 1 Then
                    grdTable1.Sort(Category, System.ComponentModel.ListSortDirection.Descending)
                End If
            Case "Num1"
                grdTable1.Sort(No1, System.ComponentModel.ListSortDirection.Descending)
            Case "Num2"
                grdTable1.Sort(No2, System.ComponentModel.ListSortDirection.Descending)
            Case "Num3"
                grdTable1.Sort(No3, System.ComponentModel.ListSortDirection.Descending)
        End Select
        ' The counter advances on every click, whatever column was chosen, so a Total sort also
        ' flips the direction of the next name, author or category sort.
        clicknum = clicknum + 1
        If clicknum = 2 Then clicknum = 0
        Call start()

    End Sub
	''' <summary>
	''' A click on the form background toggles between the dark and light schemes, keeps the
	''' cmdDarken caption in step, then re-marks the selected row's first cell in red.
	''' </summary>
	Private Sub MainForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
		NumOfClicks = NumOfClicks + 1
		If NumOfClicks = 1 Then
			GetItDark()
            cmdDarken.Text = "Lighten"
		End If
		If NumOfClicks = 2 Then
			GetItLight()
            cmdDarken.Text = "Darken"
		End If
		If NumOfClicks = 2 Then NumOfClicks = 0
        RemoveRedCol1()
        ' selectedrow must be a valid row index here, or the Rows lookup fails.
        grdTable1.Rows(selectedrow).Cells(0).Style.BackColor = Color.Red
	End Sub
	
    ''' <summary>
    ''' Dark scheme: dim grey backgrounds on this form and on frmScan, a grey scan text box and
    ''' light blue grid text. Each control set here must also be set in GetItLight, or it keeps the
    ''' dark colour after switching back.
    ''' </summary>
    Private Sub GetItDark()
        Me.BackColor = Color.DimGray
        lblSum.BackColor = Color.DimGray
        cmdDarken.BackColor = Color.DimGray
        cmdAwards.BackColor = Color.DimGray
        cmdAdd.BackColor = Color.DimGray
        cmdDelete.BackColor = Color.DimGray
        cmdFindties.BackColor = Color.DimGray
        cmdScan.BackColor = Color.DimGray
        cmdSort.BackColor = Color.DimGray

        cmbAuthors.BackColor = Color.DimGray
        cmbCategories.BackColor = Color.DimGray
        chkFastPace.BackColor = Color.DimGray
        chkDark.BackColor = Color.DimGray

        lblAuthor.BackColor = Color.DimGray
        lblCategory.BackColor = Color.DimGray
        lblDirectory.BackColor = Color.DimGray
        lblFilename.BackColor = Color.DimGray
        lblPicName.BackColor = Color.DimGray

        grdTable1.DefaultCellStyle.BackColor = Color.DimGray
        grdTable1.ForeColor = Color.LightBlue

        Label1.BackColor = Color.DimGray
        Label2.BackColor = Color.DimGray
        Label3.BackColor = Color.DimGray
        Label4.BackColor = Color.DimGray

        cmbSort.BackColor = Color.DimGray

        frmScan.txtScan.BackColor = Color.Gray
        frmScan.cmdCancel.BackColor = Color.DimGray
        frmScan.cmdOK.BackColor = Color.DimGray
        frmScan.BackColor = Color.DimGray
        frmScan.Label1.BackColor = Color.DimGray
        chkStanding.BackColor = Color.DimGray
        chkShow.BackColor = Color.DimGray
    End Sub
	
    ''' <summary>
    ''' Light scheme: mirrors GetItDark control for control, with light grey backgrounds, a white
    ''' scan text box and black grid text.
    ''' </summary>
    Private Sub GetItLight()
        Me.BackColor = Color.LightGray
        lblSum.BackColor = Color.LightGray
        cmdDarken.BackColor = Color.LightGray
        cmdAwards.BackColor = Color.LightGray
        cmdAdd.BackColor = Color.LightGray
        cmdDelete.BackColor = Color.LightGray
        cmdFindties.BackColor = Color.LightGray
        cmdScan.BackColor = Color.LightGray
        cmdSort.BackColor = Color.LightGray

        cmbAuthors.BackColor = Color.LightGray
        cmbCategories.BackColor = Color.LightGray
        chkFastPace.BackColor = Color.LightGray
        chkDark.BackColor = Color.LightGray

        lblAuthor.BackColor = Color.LightGray
        lblCategory.BackColor = Color.LightGray
        lblDirectory.BackColor = Color.LightGray
        lblFilename.BackColor = Color.LightGray
        lblPicName.BackColor = Color.LightGray

        grdTable1.DefaultCellStyle.BackColor = Color.LightGray
        grdTable1.ForeColor = Color.Black

        Label1.BackColor = Color.LightGray
        Label2.BackColor = Color.LightGray
        Label3.BackColor = Color.LightGray
        Label4.BackColor = Color.LightGray

        cmbSort.BackColor = Color.LightGray

        frmScan.txtScan.BackColor = Color.White
        frmScan.cmdCancel.BackColor = Color.LightGray
        frmScan.cmdOK.BackColor = Color.LightGray
        frmScan.BackColor = Color.LightGray
        frmScan.Label1.BackColor = Color.LightGray
        chkStanding.BackColor = Color.LightGray
        chkShow.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Sets up the window before any file is read: judge count, label array, online flag, sort
    ''' choices, label layout and helper forms. It finishes by opening the model file and the clubs
    ''' database.
    ''' </summary>
    Private Sub MainForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The label layout below and the later scoring use this judge count.
        NumofJudges = 3

        lblNum(0) = lblNum0
        lblNum(1) = lblNum1
        lblNum(2) = lblNum2
        lblNum(3) = lblNum3
        lblNum(4) = lblNum4
        lblNum(5) = lblNum5

        ' When a network connection is present, online display starts switched on and the setup
        ' form's checkbox is ticked to match.
        If My.Computer.Network.IsAvailable Then
            ShowOnLine = True
            frmSetup.chkShowOnline.Checked = True
        End If

        ' Only these five choices are offered, so cmbSort.Text can match only those cases in
        ' cmdSort_Click.
        cmbSort.Items.Add("Total")
        cmbSort.Items.Add("Pic_#")
        cmbSort.Items.Add("Pic_Name")
        cmbSort.Items.Add("Author")
        cmbSort.Items.Add("Category")


        Dim i, labelWidth As Short
        For i = 0 To 5
            lblNum(i).Top = grdTable1.Top
        Next i
        ' Label width is the grid's left offset split into judge count plus one parts. For example,
        ' with the grid at X = 400 and 3 judges, labelWidth = 100, and labels 0 to 2 start at 40,
        ' 145 and 250.
        labelWidth = Int((grdTable1.Location.X / (NumofJudges + 1)))
        For i = 0 To NumofJudges - 1
            lblNum(i).Left = Int(0.4 * labelWidth + i * 1.05 * labelWidth)
            lblNum(i).Width = labelWidth
            ' Only the first NumofJudges labels are shown; the rest stay at the grid's top but
            ' keep their visibility.
            lblNum(i).Visible = True
        Next i

        frmScan.Hide()
        frmAdd.Hide()
        System.Windows.Forms.Application.DoEvents()
        ' Showing and then hiding the setup form runs its load before it is needed, without
        ' leaving it on screen.
        frmSetup.Show()
        frmSetup.Hide()
        frmStanding.Hide()
        If Registered Then RegisterToolStripMenuItem.Visible = False
        Call OpenModelFile()
        Call OpenClubsDatabase()
    End Sub
    ''' <summary>
    ''' Clicking the author caption swaps in the category caption and combo, so only one filter pair
    ''' is visible at a time.
    ''' </summary>
    Private Sub lblAuthor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblAuthor.Click
        If lblAuthor.Visible = True Then
            lblCategory.Visible = True
            lblAuthor.Visible = False
            cmbCategories.Visible = True
            cmbAuthors.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The reverse swap, back to the author caption and combo.
    ''' </summary>
    Private Sub lblCategory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblCategory.Click
        If lblCategory.Visible = True Then
            lblCategory.Visible = False
            lblAuthor.Visible = True
            cmbCategories.Visible = False
            cmbAuthors.Visible = True
        End If
    End Sub

    Public Sub smnAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnAbout.Click
        response = MsgBox("Judging software written for Example Photo Club, Example City" & " (http://www.photoclub.example). For your copy contact author@vendor.example, or go to www.vendor.example.", MsgBoxStyle.OkOnly, "About")
    End Sub

    ''' <summary>
    ''' Asks whether a judge's 0 vote means abstaining and sets AbstainBy0Vote from the answer. The
    ''' local response hides the form-level field, so that field is not changed here.
    ''' </summary>
    Public Sub smnAbstainBy0Vote_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim response As Object
        response = MsgBox("Do you want the judge to be able to abstain (for example" & " for conflict of interest)? If you say YES, then if the judge votes 0" & " for entries he/she is not willing to judge, the entry will be" & " replaced by average vote of the other judges rounded up. If" & " you say NO, then 0 will be counted as 0. (Default is NO).", MsgBoxStyle.YesNo)
        If response = MsgBoxResult.Yes Then
            AbstainBy0Vote = True
        End If
        If response = MsgBoxResult.No Then
            AbstainBy0Vote = False
        End If
    End Sub

    Public Sub smnHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnHelp.Click
        frmHelp.Show()
        response = MsgBox("Manual and the latest version can be found at www.vendor.example.", MsgBoxStyle.OkOnly, "Help")
    End Sub

    ''' <summary>
    ''' Lets the user pick an input file, opens it as file number 1 for input, shows its name and
    ''' folder, and then runs OpenFileAction.
    ''' </summary>
    Public Sub smnOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles smnOpen.Click

        cmdSlideShow.Visible = True
        ' The award show button stays hidden until the file has been read without error.
        cmdAwardShow.Visible = False

        mStrAppPath = My.Application.Info.DirectoryPath & "\"
        ' Errors from the dialog, from FileOpen, and any error that OpenFileAction does not handle
        ' itself all jump to PICError.
        On Error GoTo PICError
        CommonDialog1Open.InitialDirectory = mStrAppPath
        CommonDialog1Open.Filter = "Program Files (*.csv)|*.csv|All Files (*.*)|*.*|Text Files (*.txt)|*.txt"
        CommonDialog1Open.FilterIndex = 1
        If CommonDialog1Open.ShowDialog() = DialogResult.Cancel Then Exit Sub
        FileOpen(1, CommonDialog1Open.FileName, OpenMode.Input)
        ' The text after the last backslash is the file name, and the text up to and including it
        ' is the folder. For example, D:\Comp\entries.csv gives entries.csv and D:\Comp\.
        lblFilename.Text = Mid(CommonDialog1Open.FileName, InStrRev(CommonDialog1Open.FileName, "\") + 1)
        lblDirectory.Text = Mid(CommonDialog1Open.FileName, 1, InStrRev(CommonDialog1Open.FileName, "\"))

        Call OpenFileAction()

        cmdSlideShow.Visible = True
        cmdAwardShow.Visible = True

        ' Stops here on success so the error message below is not shown.
        Exit Sub
PICError: 
        MsgBox("Problem with opening input file. Check for its location and format.")

    End Sub

End Class
