' Drives the main judging window: picking a category or author rebuilds the grid from
' FileHandling.Entry and sets FileHandling.Numofentries, and the awards button relies on that
' count. The awards routine pads and sorts the text totals, warns about ties among the top four,
' writes award labels and colours into column 3, then saves the award file and shows the slideshow
' buttons. FileHandling flags AHM, HMO and FSHM and its two percentage values decide which awards
' are given. A category must be shown before awards are computed, so that Numofentries matches the
' rows in the grid.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The picture, lastentry and typed input are reset, so nothing from the previous selection
    ''' carries over into the new author view.
    ''' </summary>
    Private Sub cmbAuthors_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAuthors.SelectedIndexChanged
        Call ShowAllAuthors()
        lastentry = False
        PictureBox1.ImageLocation = ""
        txtInputDemo.Text = ""
        txtInputDemo.Focus()
    End Sub

    ''' <summary>
    ''' Same reset as the author handler, but it also empties the lists on frmStanding and
    ''' frmResults, which were built for the previous category.
    ''' </summary>
    Private Sub cmbCategories_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCategories.SelectedIndexChanged
        Call ShowAllCategories()
        lastentry = False
        PictureBox1.ImageLocation = ""
        txtInputDemo.Text = ""
        txtInputDemo.Focus()
        frmStanding.lstImmediate.Items.Clear()
        frmResults.lstResults.Items.Clear()
    End Sub

    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        CleanInfo()
        frmAdd.Show()
    End Sub

    ''' <summary>
    ''' Works on the grid as it is currently shown. The rows are sorted by total, then place or
    ''' percentage labels are given to runs of rows with equal totals, so tied entries share a
    ''' label.
    ''' </summary>
    Private Sub cmdAwards_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAwards.Click
        Dim row As Short
        Dim judgedCount As Single
        Dim ans As Object
        ' The array has indexes 0 through NumofentriesTotal. It is filled later from the sorted
        ' grid.
        Dim TotalArray(FileHandling.NumofentriesTotal) As Single

        'If fewer than three entries within the category, leave Sub
        If FileHandling.Numofentries < 3 Then
            MsgBox("You don't have enough entries to use this function")
            Exit Sub
        End If
        ' ans starts as No and is only replaced when a tie prompt appears. One Yes answer stops
        ' the method before any award is written.
        ans = vbNo
        lblAuthor2.Text = ""
        lblPicName.Text = ""

        grdTable1.FirstDisplayedScrollingRowIndex = 0
        With grdTable1
            'Those that are not judged still are not included and
            'fill out with zero when column length is 1. (from 1 to 01)
            For row = 0 To grdTable1.RowCount - 1
                ' The grid sorts totals as text. Padding makes "7" become "07" and "7.5" become
                ' "07.5", so "09" sorts below "10" instead of above it. An empty cell has length
                ' 0, stays empty, and is not counted in judgedCount.
                If Len(grdTable1.Item(4, row).Value) = 1 Or _
                InStr(grdTable1.Item(4, row).Value, ".") = 2 Then
                    grdTable1.Item(4, row).Value = "0" & grdTable1.Item(4, row).Value
                End If
                'Second count the entries that have been judged at least once
                If Len(grdTable1.Item(4, row).Value) > 1 Then judgedCount = judgedCount + 1
            Next row
            'Total sorted in descending order
            .Sort(Total, System.ComponentModel.ListSortDirection.Descending)
        End With
        ' Only the first Numofentries sorted rows are copied and cleared. Column 3 loses its
        ' category text and turns white before labels are written.
        For row = 0 To FileHandling.Numofentries - 1
            TotalArray(row) = Val(grdTable1.Item(4, row).Value)
            grdTable1.Item(3, row).Value = ""
            grdTable1.Item(3, row).Style.BackColor = Color.White
            FileHandling.RowSelected = False
        Next row
        ' Compares the first four totals in neighbouring pairs. For example, 24, 24, 22 gives a
        ' tie between rows 0 and 1 and shows the prompt.
        For row = 0 To 2
            If TotalArray(row) = TotalArray(row + 1) Then
                ans = MsgBox("There is a tie. Do you want to break tie? If you answer No, you may want to give more awards for the same place.", MsgBoxStyle.YesNo, "Tie break?")
            End If
            If ans = vbYes Then
                MsgBox("Click the button Find Ties and rejudge the entries with a tie.")
                Exit Sub
            End If
        Next


        With grdTable1
            'Top three highest of those who have the same nemerical grading
            row = 0
            'Leaving this block skips the remaining awards
            While True
                ' Places are given only when neither AHM nor HMO is set. With HMO set and AHM
                ' clear, only honourable mentions are given, starting at row 0.
                If FileHandling.AHM = False Then
                    If FileHandling.HMO = False Then
                        ' Each place loop marks rows until the next total differs. With totals 24,
                        ' 24, 22, 20, rows 0 and 1 get First, row 2 gets Second and row 3 gets
                        ' Third. A zero total at row 0 means nothing was judged.
                        Do
                            If Val(.Item(4, row).Value) = 0 Then
                                MsgBox("Nothing was judged yet!")
                                Exit While
                            End If
                            .Item(3, row).Value = "First place"
                            .Item(3, row).Style.BackColor = Color.Lime
                            If TotalArray(row) <> TotalArray(row + 1) Then
                                Exit Do
                            End If
                            row = row + 1
                            If row > FileHandling.Numofentries Then
                                Exit While
                            End If
                        Loop
                        ' Moves past the last row of the first-place run. The routine stops once
                        ' row passes Numofentries.
                        row = row + 1
                        If row > FileHandling.Numofentries Then
                            Exit While
                        End If

                        Do
                            If Val(.Item(4, row).Value) = 0 Then
                                Exit While
                            End If
                            .Item(3, row).Value = "Second place"
                            .Item(3, row).Style.BackColor = Color.Aqua
                            If TotalArray(row) <> TotalArray(row + 1) Then
                                Exit Do
                            End If
                            row = row + 1
                            If row > FileHandling.Numofentries Then
                                Exit While
                            End If
                        Loop
                        row = row + 1
                        If row > FileHandling.Numofentries Then
                            Exit While
                        End If

                        ' With FSHM set, third place is skipped, and honourable mentions begin
                        ' right after the second-place rows.
                        If FileHandling.FSHM = False Then
                            Do
                                If Val(.Item(4, row).Value) = 0 Then
                                    Exit While
                                End If
                                .Item(3, row).Value = "Third place"
                                .Item(3, row).Style.BackColor = Color.Magenta
                                If TotalArray(row) <> TotalArray(row + 1) Then
                                    Exit Do
                                End If
                                row = row + 1
                                If row > FileHandling.Numofentries Then
                                    Exit While
                                End If
                            Loop
                            row = row + 1
                            If row > FileHandling.Numofentries Then
                                Exit While
                            End If
                        End If
                    End If
                End If

                ' The upper limit is a share of judgedCount, the count of judged entries. For
                ' example, 20 judged at 15 % gives Int(3), so rows 0 to 2. A tie moves row forward
                ' inside the Do, which lengthens the run. Exit While here also skips the honourable
                ' mentions.
                If FileHandling.AHM = True Then
                    For row = 0 To Int(judgedCount * FileHandling.PercentageAwards / 100) - 1
                        Do
                            If row > judgedCount Then
                                Exit While
                            End If
                            If Val(.Item(4, row).Value) = 0 Then
                                Exit While
                            End If
                            .Item(3, row).Value = "Award"
                            .Item(3, row).Style.BackColor = Color.Lime
                            If TotalArray(row) = TotalArray(row + 1) Then
                                row = row + 1
                            Else
                                Exit Do
                            End If
                        Loop
                    Next
                End If

                ' Continues from whatever row the earlier blocks left, up to Int(judgedCount *
                ' PercentageHM / 100). For example, 20 judged at 25 % goes up to row 5. Here Exit
                ' For ends only the mentions.
                For row = row To Int(judgedCount * FileHandling.PercentageHM / 100)
                    Do
                        If row > judgedCount Then
                            Exit For
                        End If
                        If Val(.Item(4, row).Value) = 0 Then
                            Exit For
                        End If
                        .Item(3, row).Value = "Honorable mention"
                        .Item(3, row).Style.BackColor = Color.Yellow
                        If TotalArray(row) = TotalArray(row + 1) Then
                            row = row + 1
                        Else
                            Exit Do
                        End If
                    Loop
                Next
                Exit While
            End While

        End With
        ' Reached after every exit from the While block, including the one after "Nothing was
        ' judged yet!". So the award file is written from whatever labels were set.
        FileHandling.SaveAwardFile()
        cmdSlideShow.Visible = True
        cmdAwardShow.Visible = True
        System.Windows.Forms.Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Refills the grid from FileHandling.Entry. It sets Numofentries, which cmdAwards_Click uses
    ''' as the row count.
    ''' </summary>
    Private Sub ShowAllCategories()
        Dim i As Short
        Dim lastRow As Short
        grdTable1.Rows.Clear()
        With grdTable1
            ' Sized for every entry plus one spare row. The filtered branch shrinks it again.
            .RowCount = FileHandling.NumofentriesTotal + 1
            If cmbCategories.Text = "All" Then
                FileHandling.Numofentries = FileHandling.NumofentriesTotal
                ' With "All", every entry keeps its own index as its row.
                For i = 0 To FileHandling.NumofentriesTotal - 1
                    .Item(0, i).Value = CStr(FileHandling.Entry(i).EntryNumber)
                    .Item(1, i).Value = FileHandling.Entry(i).EntryName
                    .Item(2, i).Value = FileHandling.Entry(i).EntryAuthor
                    .Item(3, i).Value = FileHandling.Entry(i).EntryCategory
                    .Item(11, i).Value = FileHandling.Entry(i).EntryLink

                Next
            Else
                ' lastRow is the index of the last filled row. The value -1 means no entry matched
                ' yet.
                lastRow = -1
                For i = 0 To FileHandling.NumofentriesTotal - 1
                    If FileHandling.Entry(i).EntryCategory = cmbCategories.Text Then
                        lastRow = lastRow + 1
                        .Item(0, lastRow).Value = FileHandling.Entry(i).EntryNumber
                        .Item(1, lastRow).Value = FileHandling.Entry(i).EntryName
                        .Item(2, lastRow).Value = FileHandling.Entry(i).EntryAuthor
                        .Item(3, lastRow).Value = FileHandling.Entry(i).EntryCategory
                        .Item(11, lastRow).Value = FileHandling.Entry(i).EntryLink

                    End If
                Next
                ' For example, 3 matches leave lastRow = 2, giving 4 rows and Numofentries 3. No
                ' matches set lastRow to 0, giving 2 empty rows and Numofentries 1.
                If lastRow = -1 Then
                    lastRow = 0
                End If
                .RowCount = lastRow + 2
                FileHandling.Numofentries = lastRow + 1

            End If
        End With
    End Sub

End Class
