' Main judging window: it loads entries into the score grid and runs the path a judge takes when
' clicking an entry. OpeningProcedure turns each comma-separated entry line into a grid row and
' adds any new category or author to the two combo boxes. A grid click stores the row in the
' shared selectedrow, clears earlier input and red markers, and then calls CheckForValidEntry.
' Unless the setup form is in show-only mode, it then calls CheckForTiesAndRejudge, shows the
' picture and unlocks the score box. These steps talk through shared flags (EntryNotValid,
' RowSelected, ToRejudge, ScanCancelled), so their order matters. Other handlers show or hide
' labels and the standings window, darken or lighten the screen, and open helper forms.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    'This procedure loads an individual entry into the grid.
    'It also updates the categories as well as the authors.
    ''' <summary>
    ''' Adds one grid row per call. Entry field 4 goes to column 11, fields 5 to 11 go to columns 4
    ''' to 10, and fields 0 to 3 keep their own columns. Column 11 is the picture file column that
    ''' CheckForPicture and the click handler test.
    ''' </summary>
    Public Sub OpeningProcedure(ByVal StringToOpen As String, ByVal EntryNumber As Single)
        Dim Counter As Short
            Dim CategoryExists, AuthorExists As Boolean
            Dim fields
            ' The code reads indexes up to 11, so eight extra commas let short lines through. For
            ' example, "7,pic.jpg,auth,Nature" has 3 commas; with 11 it splits into 12 parts, and
            ' parts 4 to 11 become empty strings.
            StringToOpen = StringToOpen & ",,,,,,,,"
            fields = Split(StringToOpen, ",")

            With grdTable1
                Dim newRowIndex As Integer = .Rows.Add()
                ' Val turns the entry number into a number. A non-numeric field gives 0, which
                ' CheckForValidEntry treats as a deleted entry.
                .Item(0, newRowIndex).Value() = Val(fields(0))
                .Item(1, newRowIndex).Value() = fields(1)
                .Item(2, newRowIndex).Value() = fields(2)
                .Item(3, newRowIndex).Value() = fields(3)
                .Item(4, newRowIndex).Value() = fields(5)
                .Item(5, newRowIndex).Value() = fields(6)
                .Item(6, newRowIndex).Value() = fields(7)
                .Item(7, newRowIndex).Value() = fields(8)
                .Item(8, newRowIndex).Value() = fields(9)
                .Item(9, newRowIndex).Value() = fields(10)
                .Item(10, newRowIndex).Value() = fields(11)
                ' The file name sits in field 4 of the line but is shown in the last column.
                .Item(11, newRowIndex).Value() = fields(4)
            End With
            'Go through categories and check if category is present in the list
            For Counter = 0 To cmbCategories.Items.Count
                ' The category is added only when no existing item has the same text, so repeats
                ' are not listed twice.
                If GetItemString(cmbCategories, Counter) = fields(3) Then
                    CategoryExists = True
                End If
            Next
            If CategoryExists <> True Then cmbCategories.Items.Add(fields(3))
            CategoryExists = False

            'Go through authors and check if author is present in the list
            For Counter = 0 To cmbAuthors.Items.Count
                ' Same check for authors, so each author appears once however many entries they
                ' have.
                If GetItemString(cmbAuthors, Counter) = fields(2) Then
                    AuthorExists = True
                End If
            Next
            If AuthorExists <> True Then cmbAuthors.Items.Add(fields(2))

            AuthorExists = False

            ' Both counts are overwritten on each call, so after loading they hold the value from
            ' the last line loaded.
            Numofentries = EntryNumber
            NumofentriesTotal = EntryNumber
    End Sub


    'Checks for the picture's existence and shows it if it's there
    Public Sub CheckForPicture()
        ' "No file" or an empty file column means there is no picture, so only the full-screen
        ' label is hidden. Otherwise the picture is shown, and the big view too when FullScreen is
        ' set.
        If (grdTable1.Item(11, selectedrow).Value.ToString = "No file" Or grdTable1.Item(11, selectedrow).Value.ToString = "") Then
            lblFullScreen.Visible = False
        Else
            ShowPicture()
            If FullScreen = True Then ShowBigPicture()
        End If
    End Sub


    'Moves table cursor to the appropriate row, for the focus to be there.
    Public Sub PositionCursorInTable()
        ' Scrolls in pages of 20 rows. For example, row 47 gives Int(47/20) = 2, so row 40 is
        ' shown first, and row 20 shows row 20 first.
        If selectedrow < 20 Then grdTable1.FirstDisplayedScrollingRowIndex = 0
        If selectedrow >= 20 Then grdTable1.FirstDisplayedScrollingRowIndex = 20 * Int(selectedrow / 20)
    End Sub



    ''' <summary>
    ''' Sets EntryNotValid, which grdTable1_Click reads right after this call to stop handling a
    ''' deleted entry.
    ''' </summary>
    Public Sub CheckForValidEntry()
        With grdTable1
            If .Rows(selectedrow).Cells(0).Value = 0 Then ' Checks on whether entry has been removed
                MsgBox("This entry was deleted, scan another one!")
                .Rows(selectedrow).Cells(0).Style.BackColor = Drawing.Color.White
                ' Clears the picture and the name labels so nothing from the earlier entry stays
                ' on screen.
                PictureBox1.ImageLocation = ""
                lblFullScreen.Visible = False
                With lblPicName
                    .Text = ""
                End With
                With lblAuthor2
                    .Text = ""
                End With
                RowSelected = False
                EntryNotValid = True
            Else
                EntryNotValid = False
                ' Red marks the entry under judgement. DoEvents lets the colour and labels paint
                ' before the rest of the click path runs.
                .Rows(selectedrow).Cells(0).Style.BackColor = Drawing.Color.Red
                Application.DoEvents()
                RowSelected = True
                With lblPicName
                    ' Replace is case-sensitive, so only a lower-case ".jpg" is taken off the
                    ' shown name.
                    .Text = grdTable1.Rows(selectedrow).Cells(1).Value.ToString.Replace(".jpg", "")
                End With
                With lblAuthor2
                    .Text = grdTable1.Rows(selectedrow).Cells(2).Value.ToString
                End With
                Application.DoEvents()

            End If
        End With
    End Sub


    ''' <summary>
    ''' Asks before scoring an entry again. A No cancels the scan and calls start(); a Yes sets
    ''' ToRejudge so the later scoring knows an old score is being replaced.
    ''' </summary>
    Public Sub CheckForTiesAndRejudge()
        'ask about rejudging
        ScanCancelled = False
        If frmSetup.chkOnlyShow.Checked = True Then
        Else
            ' A non-empty column 4, which holds field 5 of the entry line, means the entry was
            ' scored before. A fresh entry skips both prompts.
            If grdTable1.Rows(selectedrow).Cells(4).Value <> "" Then ' This checks for previous judging of the row to be judged
                ' The text "A Tie" in column 3 changes the prompt to the tie-break question, but
                ' both prompts lead to the same Yes and No handling.
                If grdTable1.Rows(selectedrow).Cells(3).Value.ToString = "A Tie" Then
                    response = MsgBox("Do you want to break a tie (click YES) or leave the score as is (click NO)?" & vbNewLine & "(Do not leave important ties unbroken before clicking Awards button again.)", MsgBoxStyle.YesNo)
                Else : response = MsgBox("Rejudge this picture?", MsgBoxStyle.YesNo, "Rejudge")
                End If

                If response = vbNo Then ' Presents the option to rejudge
                    ScanCancelled = True
                    RowSelected = False
                    ToRejudge = False
                    start()
                    Exit Sub
                ElseIf response = vbYes Then
                    grdTable1.Rows(selectedrow).Cells(0).Style.BackColor = Drawing.Color.Red
                    RowSelected = True
                    ToRejudge = True
                End If
            End If
        End If

    End Sub



    ''' <summary>
    ''' Clearing ScanCancelled undoes a No answer from an earlier rejudge prompt. Focus lets the
    ''' judge type the score at once.
    ''' </summary>
    Public Sub GetReadyToJudge()
        ScanCancelled = False
        txtInputDemo.ReadOnly = False
        txtInputDemo.Focus()
    End Sub

    Private Sub MakeFileForSlideshowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeFileForSlideshowToolStripMenuItem.Click
        frmListCreation.Show()
    End Sub

    Private Sub chkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShow.CheckedChanged
        ' The six info labels are always shown or hidden together.
        If chkShow.Checked = True Then
            lblAuthor2.Visible = True
            lblFilename.Visible = True
            lblDirectory.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Label4.Visible = True
        Else
            lblAuthor2.Visible = False
            lblFilename.Visible = False
            lblDirectory.Visible = False
            Label1.Visible = False
            Label2.Visible = False
            Label4.Visible = False
        End If
    End Sub
    Public Sub CleanInfo()
        lblAuthor2.Text = ""
        lblPicName.Text = ""
    End Sub
    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        frmRegister.Show()
    End Sub
    ''' <summary>
    ''' Writes marker text into cell (A,B) and its mirror (B,A), then adds a row. For example,
    ''' inputs 2 and 5 put "I(a).C(b)  2  5" into row 2, column 5, because Str adds a leading space.
    ''' Both numbers must be valid row and column indexes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim A, B As Integer

        A = Val(TextBox1.Text)
        B = Val(TextBox2.Text)

        grdTable1.Rows(A).Cells(B).Value = "I(a).C(b) " & Str(A) & " " & Str(B)
        grdTable1.Rows(B).Cells(A).Value = "I(b).C(a) " & Str(B) & " " & Str(A)
        grdTable1.Rows(A).Cells(B).Style.BackColor = Drawing.Color.Azure
        grdTable1.ForeColor = Drawing.Color.Black
        grdTable1.Rows.Add()
    End Sub
    Private Sub grdTable1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdTable1.Click
        PictureBox1.Visible = False
        lblFullScreen.Visible = False
        If FullScreen = True Then
            PictureFormClean()
        End If
        lblSum.Visible = True
        lastentry = False
        'Handles the click in the NumList. It displays the corresponding image and thus allows judging
        selectedrow = grdTable1.CurrentCell.RowIndex
        selectedcolumn = grdTable1.CurrentCell.ColumnIndex

        ' Input and old red markers are cleared first so that only the newly clicked row ends up
        ' red.
        CleanJudgesInput()
        RemoveRedCol1()
        txtInputDemo.Enabled = True

        ' Checks whether entry is not accidentally removed by the judge
        CheckForValidEntry()
        If EntryNotValid Then Exit Sub

        'check for rejudge (it asks nothing in show-only mode, but clears ScanCancelled there too)
        CheckForTiesAndRejudge()
        If ScanCancelled Then Exit Sub

        With grdTable1
            ' The cell is deselected so that the selection highlight does not hide the red back
            ' colour.
            If .Rows(selectedrow).Cells(0).Selected = True Then
                .Rows(selectedrow).Cells(0).Selected = False
            End If
            .Rows(selectedrow).Cells(0).Style.BackColor = Drawing.Color.Red
            If (.Rows(selectedrow).Cells(11).Value.ToString = "No file" Or .Rows(selectedrow).Cells(11).Value.ToString = "") Then
                lblFullScreen.Visible = False
            Else
                ShowPicture()
            End If
        End With
        ' Entry for judging marked as selected
        If frmSetup.chkOnlyShow.Checked = True Then Exit Sub

        GetReadyToJudge()
    End Sub
    Private Sub chkStanding_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStanding.Click
        ' DoEvents lets the standings window appear or hide at once, before the handler returns.
        If chkStanding.Checked = True Then
            frmResults.Show()
            Application.DoEvents()
        ElseIf chkStanding.Checked = False Then
            frmResults.Hide()
            Application.DoEvents()
        Else
        End If
    End Sub

    Private Sub chkDark_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDark.CheckedChanged
        If chkDark.Checked = True Then
            GetItDark()
            Application.DoEvents()
        ElseIf chkDark.Checked = False Then
            GetItLight()
            Application.DoEvents()
        Else
        End If
    End Sub

    Private Sub mnuOpenSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenSave.Click

    End Sub

    Private Sub grdTable1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTable1.CellContentDoubleClick
        ' Copies the clicked cell into the edit form so the judge can change it there.
        frmNewValue.txtNewValue.Text = grdTable1.CurrentCell.Value
        frmNewValue.Show()
    End Sub

    Private Sub lblFilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFilename.Click

    End Sub

    Private Sub lblSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSum.Click

    End Sub

    Private Sub lblAuthor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAuthor2.Click

    End Sub


    Private Sub cmdDarken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDarken.Click
        ' The counter runs 1, 2, then back to 0. Click one darkens and relabels the button
        ' "Lighten"; click two lightens, relabels it "Darken" and resets the count.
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
        ' The current row is marked red again after the markers are cleared, so the entry under
        ' judgement stays marked after the display changes.
        RemoveRedCol1()
        grdTable1.Rows(selectedrow).Cells(0).Style.BackColor = Drawing.Color.Red
    End Sub

    Private Sub chkStanding_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStanding.CheckedChanged

    End Sub
End Class
