' One short test a job of JOBS.md through the program's own forms, then the rules the jobs rest on.
Module Tests
    ''' <summary>
    ''' Each caption the picture form displayed, captured when its info text is cleared between
    ''' pictures.
    ''' </summary>
    Private Shown As New List(Of String)
    Private LastInfo As String = ""

    Sub Main()
        ' A fresh folder each run, so the file checks read only the output of this run.
        Dir = Path.Combine(Path.GetTempPath(), "judging-tests")
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Directory.CreateDirectory(Dir)
        Dim app As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        ' Both spellings of each path are deleted, so the run starts with no setup file and test 1
        ' sees the missing-setup warning.
        For Each name In {"Setup.csv", "ModelFile.csv"}
            File.Delete(app & "\" & name)
            File.Delete(Path.Combine(app, name))
        Next
        ' One full record and one two-field record, written under the backslash-joined name only.
        File.WriteAllLines(app & "\ModelFile.csv", {"1,Lake,Ann Lee,Color", "2,Short"})
        ' Four small JPEGs that the entries point at, giving the slide show and the file listing
        ' real images.
        For i As Integer = 1 To 4
            Using bmp As New Drawing.Bitmap(8, 8)
                bmp.Save(Path.Combine(Dir, "p" & i & ".jpg"), Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        Next
        ' The tests run from a timer tick inside Application.Run, so a message loop exists for the
        ' ticker and the modal dialogs.
        StartTicker()
        Dim t As New Timer With {.Interval = 10}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               RunAll()
                               Console.WriteLine(Passed & " passed, " & Failed & " failed")
                               ' No form owns the loop, so the process is ended directly, with 1
                               ' when any check failed.
                               Environment.Exit(If(Failed = 0, 0, 1))
                           End Sub
        t.Start()
        Application.Run()
    End Sub

    Private Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        ' Calls a protected On... method by reflection, to fire events such as grid clicks that
        ' have no public trigger.
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' All answers are queued before the click, because the scan dialog blocks until the ticker
    ''' supplies them.
    ''' </summary>
    Private Sub Scan(ByVal ParamArray inputs() As String)
        For Each s In inputs
            Scans.Enqueue(s)
        Next
        M.cmdScan.PerformClick()
    End Sub

    ''' <summary>
    ''' Sets the total column by entry number rather than by row, so it still works after a sort;
    ''' Totals("24", "20") gives entry 1 24 and entry 2 20.
    ''' </summary>
    Private Sub Totals(ByVal ParamArray values() As String)
        For i As Integer = 0 To values.Length - 1
            M.grdTable1.Item(4, RowOf(i + 1)).Value = values(i)
        Next
    End Sub

    ''' <summary>
    ''' Four entries in two categories by two authors, each with an image path in the fifth field.
    ''' </summary>
    Private Function Entries() As String()
        Return {"1,Sunrise,Ann Lee,Color," & Dir & "/p1.jpg", "2,Harbor,Bob Ray,Color," & Dir & "/p2.jpg",
                "3,Old Barn,Ann Lee,Mono," & Dir & "/p3.jpg", "4,Street,Bob Ray,Mono," & Dir & "/p4.jpg"}
    End Function

    Private Sub RunAll()
        Run("1 start", Sub()
                           M.Show()
                           ' With no setup file the program warns and falls back to its built-in
                           ' list: 11 rows, 5 sort keys, and no file written.
                           Check("1 setup message", Saw("Setup file is probably missing"))
                           Check("1 default items", Cell(1, 0) = "Mormon Temple" And M.cmbSort.Items.Count = 5 And M.grdTable1.RowCount = 11 And Not Saw("default file writing"))
                           ' Choosing a category filters the grid and sets Numofentries to the
                           ' shown count.
                           M.cmbCategories.SelectedItem = "Architecture Color"
                           Check("1 default category", Numofentries = 3 And Cell(1, 0) = "Mormon Temple" And Cell(1, 2) = "Berlin")
                           M.cmbCategories.SelectedItem = "All"
                           Check("1 three judges", NumofJudges = 3 And M.lblNum(2).Visible)
                       End Sub)
        ShowTime = 0
        Run("2 open", Sub()
                          ' A record with only two fields must be refused with a message.
                          OpenCompetition("1,Short")
                          Check("2 short record", Saw("Problem with input file in listing"))
                          OpenCompetition(Entries())
                          ' Column 11 holds the image path; row 3 is entry 4 because rows follow
                          ' the entry numbers.
                          Check("2 grid", Cell(1, 1) = "Harbor" And Cell(11, 3) = Dir & "/p4.jpg" And Numofentries = 4)
                          ' Each filter list holds "All" plus the two names, hence 3.
                          Check("2 lists", M.cmbCategories.Items.Count = 3 And M.cmbAuthors.Items.Count = 3 And F.frmAdd.lstCategory.Items.Contains("Mono"))
                          ' Opening a file starts scanning; with Scans empty the ticker cancels,
                          ' leaving ScanInput as "Cancel".
                          Check("2 scanning started", ScanInput = "Cancel")
                      End Sub)
        Run("3 scan", Sub()
                          ' Entry 3 lands in row 2 (rows start at 0), and selecting it shows its
                          ' name and author and unlocks the vote box.
                          Scan("3")
                          Check("3 row", selectedrow = 2 And M.lblPicName.Text = "Old Barn" And M.lblAuthor2.Text = "Ann Lee")
                          Check("3 unlocked", Not M.txtInputDemo.ReadOnly)
                      End Sub)
        Run("3 scan refusals", Sub()
                                   ' An empty box gives "DoNext", which keeps the current row
                                   ' selected and unlocked.
                                   Scan("")
                                   Check("3 empty box takes selected row", ScanInput = "DoNext" And selectedrow = 2 And Not M.txtInputDemo.ReadOnly)
                                   Scan("Cancel")
                                   Check("3 cancel", M.txtInputDemo.ReadOnly)
                                   ' Zero and text get the same refusal; Messages is cleared
                                   ' between them so the second check cannot pass on the first
                                   ' message.
                                   Scan("0")
                                   Check("3 zero", Saw("must be a number"))
                                   Messages.Clear()
                                   Scan("Old Barn")
                                   Check("3 text", Saw("must be a number"))
                                   ' An unknown number makes the program ask again, and the queued
                                   ' Cancel ends that loop; the check also requires that the "out
                                   ' if range" message never appears.
                                   Scan("99", "Cancel")
                                   Check("3 unknown asks again", Saw("not included") And Not Saw("out if range") And ScanInput = "Cancel")
                               End Sub)
        Run("4 judge", Sub()
                           Scan("2")
                           ' Votes 7, 8 and 9 give 24 in column 4, with the first vote in column 5
                           ' and the last in column 7.
                           Vote("789")
                           Dim r = RowOf(2)
                           Check("4 total", Cell(4, r) = "24" And Cell(5, r) = "7" And Cell(7, r) = "9")
                           ' The judged file for category "All" gets the quoted record with the
                           ' total appended.
                           Check("4 judged file", File.ReadAllText(Path.Combine(Dir, "entries_judged_All.csv")).Contains("""Harbor"",""Bob Ray"",""Color"",""" & Dir & "/p2.jpg"",""24"""))
                           Check("4 standings", F.frmStanding.lstImmediate.Items(0).ToString().StartsWith("76.0000, 24 points, Entry # 002"))
                           ' Rejudging a judged entry asks first; "Yes" goes ahead, and the
                           ' standings must still list the entry once.
                           Answers.Enqueue("Yes")
                           Scan("2")
                           Vote("789")
                           Check("4 rejudged once in standings", F.frmStanding.lstImmediate.Items.Count = 1)
                           ' After sorting by name, entry 2 sits in another row; rejudging it
                           ' (4+6+6=16) must update entry 2. Refiltering then rebuilds the grid
                           ' from the entry records, where exactly one row must show 16.
                           M.cmbSort.Text = "Pic_Name"
                           M.cmdSort.PerformClick()
                           Answers.Enqueue("Yes")
                           Scan("2")
                           Vote("466")
                           M.cmbSort.Text = "Pic_#"
                           M.cmdSort.PerformClick()
                           M.cmbAuthors.SelectedItem = "Bob Ray"
                           M.cmbAuthors.SelectedItem = "All"
                           Check("4 judged after a sort", Cell(4, RowOf(2)) = "16" And Enumerable.Range(0, 4).Count(Function(x) Cell(4, x) = "16") = 1)
                       End Sub)
        Run("4 scoring rules", Sub()
                                   ' With abstaining on, a 0 vote is replaced by the rounded-up
                                   ' average of the others: (7+8)/2=7.5 becomes 8, so the total is
                                   ' 7+8+8=23.
                                   AbstainBy0Vote = True
                                   Scan("1")
                                   Vote("780")
                                   Check("4 abstain fills rounded-up average", Cell(4, 0) = "23" And Cell(7, 0) = "8")
                                   Scan("3")
                                   ' Three zeros leave no average to take, so the vote is refused
                                   ' and the total stays empty.
                                   Vote("000")
                                   Check("4 all zero refused", Saw("All entries were 0") And Cell(4, 2) = "")
                                   AbstainBy0Vote = False
                                   ' Dropping high and low leaves only the middle vote 7 as the
                                   ' total, while the vote columns hold 9 first and 5 last.
                                   DeleteHighAndLow = True
                                   Scan("3")
                                   Vote("597")
                                   Check("4 high and low dropped", Cell(4, 2) = "7" And Cell(5, 2) = "9" And Cell(7, 2) = "5")
                                   DeleteHighAndLow = False
                                   ' A row tagged "A Tie" in column 3 is rejudged after
                                   ' confirmation, and votes of 4, 4, 4 must give the total 7.12.
                                   M.grdTable1.Item(3, 2).Value = "A Tie"
                                   Answers.Enqueue("Yes")
                                   Scan("3")
                                   Vote("444")
                                   Check("4 tie-break decimals", Cell(4, 2) = "7.12")
                                   FullScreen = False
                                   Messages.Clear()
                                   Scan("4")
                                   ' A non-digit vote is refused with a revote request, leaving
                                   ' the total and the first judge's label empty; a letter gives
                                   ' "False entry".
                                   Vote("7+")
                                   Check("4 revote on bad character", Saw("Revote requested") And Cell(4, 3) = "" And M.lblNum(0).Text = "")
                                   Vote("7x")
                                   Check("4 revote on letter", Saw("False entry"))
                               End Sub)
        Run("5 select and edit", Sub()
                                     ' Clicking an already judged row asks to rejudge; "Yes"
                                     ' selects that row and unlocks voting.
                                     M.grdTable1.CurrentCell = M.grdTable1.Item(1, 1)
                                     Answers.Enqueue("Yes")
                                     Raise(M.grdTable1, "OnClick", EventArgs.Empty)
                                     Check("5 rejudge asked", Saw("Rejudge this picture?") And selectedrow = 1 And Not M.txtInputDemo.ReadOnly)
                                     Vote("555")
                                     Check("5 rejudged", Cell(4, 1) = "15")
                                     ' Totals for every entry leave nothing to judge, so a click
                                     ' answered "No" reports that all are judged and keeps voting
                                     ' locked.
                                     Totals("23", "15", "7.12", "12")
                                     Answers.Enqueue("No")
                                     Raise(M.grdTable1, "OnClick", EventArgs.Empty)
                                     Check("5 No keeps the score", Saw("All already judged") And M.txtInputDemo.ReadOnly)
                                     M.grdTable1.CurrentCell = M.grdTable1.Item(1, 3)
                                     ' Double-clicking a name opens the edit form with the cell's
                                     ' text, and its button writes the new value back.
                                     Raise(M.grdTable1, "OnCellContentDoubleClick", New DataGridViewCellEventArgs(1, 3))
                                     Check("5 edit form", F.frmNewValue.Visible And F.frmNewValue.txtNewValue.Text = "Street")
                                     F.frmNewValue.txtNewValue.Text = "Avenue"
                                     F.frmNewValue.cmdNewValue.PerformClick()
                                     Check("5 cell edited", Cell(1, 3) = "Avenue")
                                 End Sub)
        Run("6 find ties", Sub()
                               ' Entries 1 and 2 share 20 and are both tagged; entry 3's unique 15
                               ' gets no tag and keeps its total.
                               Totals("20", "20", "15", "12")
                               M.cmdFindties.PerformClick()
                               Check("6 ties", Cell(3, 0) = "A Tie" And Cell(3, 1) = "A Tie" And Cell(3, 2) = "" And Cell(4, 2) = "15")
                           End Sub)
        Run("7 awards", Sub()
                            ' With AHM off, the three highest totals get first, second and third
                            ' place, the rest nothing, and an awards file is written for category
                            ' All.
                            AHM = False
                            Totals("24", "20", "15", "10")
                            M.cmdAwards.PerformClick()
                            Check("7 places", Cell(3, 0) = "First place" And Cell(4, 0) = "24" And Cell(3, 1) = "Second place" And Cell(3, 2) = "Third place" And Cell(3, 3) = "")
                            Check("7 awards file", File.ReadAllText(Path.Combine(Dir, "entries_awards_All.csv")).Contains("""Third place"""))
                        End Sub)
        Run("7 award rules", Sub()
                                 ' Equal top totals share First place, and the next totals take
                                 ' Second and Third, so a tie still hands out three places.
                                 Totals("24", "24", "15", "10")
                                 M.cmdAwards.PerformClick()
                                 Check("7 tie shares a place", Saw("There is a tie") And Cell(3, 0) = "First place" And Cell(3, 1) = "First place" And Cell(3, 2) = "Second place" And Cell(3, 3) = "Third place")
                                 ' With FSHM and PercentageHM at 100, places stop after second and
                                 ' the remaining entries get honorable mentions.
                                 FSHM = True
                                 PercentageHM = 100
                                 Totals("24", "20", "15", "10")
                                 M.cmdAwards.PerformClick()
                                 Check("7 FSHM mentions after second", Cell(3, 1) = "Second place" And Cell(3, 2) = "Honorable mention" And Cell(3, 3) = "Honorable mention")
                                 FSHM = False
                                 ' With HMO only honorable mentions are given; at 50 percent entry
                                 ' 1 and entry 3 are mentioned and entry 4 is not.
                                 HMO = True
                                 PercentageHM = 50
                                 M.cmdAwards.PerformClick()
                                 Check("7 HMO mentions only", Cell(3, 0) = "Honorable mention" And Cell(3, 2) = "Honorable mention" And Cell(3, 3) = "")
                                 HMO = False
                                 ' With AHM the percentages decide: 50 percent of four entries
                                 ' gives the top two "Award", and 75 percent reaches the third,
                                 ' which gets a mention.
                                 AHM = True
                                 PercentageAwards = 50
                                 PercentageHM = 75
                                 M.cmdAwards.PerformClick()
                                 Check("7 AHM percentages", Cell(3, 0) = "Award" And Cell(3, 1) = "Award" And Cell(3, 2) = "Honorable mention")
                             End Sub)
        Run("8 sort", Sub()
                          ' "Avenue" is entry 4 after its rename, so by name it comes first and
                          ' "Sunrise" last; sorting by number restores 1 to 4.
                          M.cmbSort.Text = "Pic_Name"
                          M.cmdSort.PerformClick()
                          Check("8 by name", Cell(1, 0) = "Avenue" And Cell(1, 3) = "Sunrise")
                          M.cmbSort.Text = "Pic_#"
                          M.cmdSort.PerformClick()
                          Check("8 by number", Val(Cell(0, 0)) = 1 And Val(Cell(0, 3)) = 4)
                      End Sub)
        Run("9 filters", Sub()
                             ' Filtering on Mono leaves two entries in number order, and
                             ' Numofentries follows the filter.
                             M.cmbCategories.SelectedItem = "Mono"
                             Check("9 category", Numofentries = 2 And Cell(1, 0) = "Old Barn" And Cell(1, 1) = "Street")
                             ' Clicking the category label swaps it for the author filter;
                             ' clicking the author label swaps back.
                             Raise(M.lblCategory, "OnClick", EventArgs.Empty)
                             Check("9 author filter shown", M.cmbAuthors.Visible And Not M.cmbCategories.Visible)
                             ' Bob Ray's entries are Harbor, totalled 15 by the last Totals call,
                             ' and Avenue.
                             M.cmbAuthors.SelectedItem = "Bob Ray"
                             Check("9 author", Numofentries = 2 And Cell(1, 0) = "Harbor" And Cell(4, 0) = "15")
                             M.cmbAuthors.SelectedItem = "All"
                             Raise(M.lblAuthor, "OnClick", EventArgs.Empty)
                             M.cmbCategories.SelectedItem = "All"
                             Check("9 all again", Numofentries = 4 And M.cmbCategories.Visible)
                         End Sub)
        Run("13 setup", Sub()
                            Dim s = F.frmSetup
                            ' Saving applies the form to the globals and hides it; the check
                            ' treats RadioButton4 as four judges.
                            M.mnuSetup.PerformClick()
                            Check("13 shown", s.Visible)
                            s.RadioButton4.Checked = True
                            s.chkAbstain.Checked = True
                            s.chkEnableAdd.Checked = True
                            s.txtPercentAward.Text = "30"
                            s.txtPercentHM.Text = "40"
                            s.txtShowTime.Text = "0"
                            s.cmdSave.PerformClick()
                            Check("13 saved", NumofJudges = 4 And AbstainBy0Vote And M.cmdAdd.Visible And Not s.Visible)
                            s.RadioButton6.Checked = True
                            ' Cancel must leave the saved judge count alone even after another
                            ' radio button is chosen.
                            s.cmdCancel.PerformClick()
                            Check("13 cancel keeps", NumofJudges = 4)
                            ' The globals are reset so that reading the setup file has to restore
                            ' each value, and the radio button, from the file.
                            NumofJudges = 3 : AbstainBy0Vote = False : PercentageAwards = 0 : PercentageHM = 0
                            s.SetupFileOpen()
                            Check("13 read back in order", NumofJudges = 4 And s.RadioButton4.Checked And AbstainBy0Vote And EnableAdd And PercentageAwards = 30 And PercentageHM = 40 And ShowTime = 0 And Not Registered)
                            ' Saves three judges and abstaining off, so the later tests run with
                            ' those settings.
                            s.RadioButton3.Checked = True
                            s.chkAbstain.Checked = False
                            s.cmdSave.PerformClick()
                        End Sub)
        Run("10 add", Sub()
                          ' The new entry takes number 5; with no image chosen, its record in the
                          ' added-items file has "No file".
                          M.cmdAdd.PerformClick()
                          F.frmAdd.txtPicName.Text = "Dunes"
                          F.frmAdd.txtPicAuthor.Text = "Cy Ode"
                          F.frmAdd.lstCategory.Text = "Color"
                          F.frmAdd.cmdAdd.PerformClick()
                          Check("10 row", Cell(0, 4) = "5" And Cell(1, 4) = "Dunes" And Entry(4).EntryAuthor = "Cy Ode")
                          Check("10 file", File.ReadAllText(Path.Combine(Dir, "entries_ItemsAdded.csv")).Contains("5,""Dunes"",""Cy Ode"",""Color"",""No file"""))
                      End Sub)
        Run("11 delete", Sub()
                             ' Deleting renames the row "Deleted", clears its author and sets its
                             ' number to 0, in the grid and in the entry record, as the refilter
                             ' shows.
                             selectedrow = 2
                             RowSelected = True
                             M.cmdDelete.PerformClick()
                             Check("11 row marked", Cell(1, 2) = "Deleted" And Cell(2, 2) = "" And Val(Cell(0, 2)) = 0)
                             M.cmbAuthors.SelectedItem = "Bob Ray"
                             M.cmbAuthors.SelectedItem = "All"
                             Check("11 entry record", Cell(1, 2) = "Deleted" And Cell(1, 3) = "Street")
                             Check("11 file", File.ReadAllText(Path.Combine(Dir, "entries_ItemsDeleted.csv")).Contains("0,""Deleted"""))
                             ' The first delete clears the selection, so a second one is refused.
                             M.cmdDelete.PerformClick()
                             Check("11 needs a selection", Saw("Nothing was selected"))
                             Messages.Clear()
                             ' The last grid row holds no entry, so deleting it is refused before
                             ' the confirmation and leaves Entry(0) as it was.
                             selectedrow = M.grdTable1.RowCount - 1
                             RowSelected = True
                             M.cmdDelete.PerformClick()
                             Check("11 spare row refused", Saw("Nothing was selected") And Not Saw("will be deleted") And Entry(0).EntryName = "Sunrise")
                         End Sub)
        Run("12 save", Sub()
                           ' Only the Save dialog may appear. The file has one line per entry,
                           ' empty cells are written as "" with their commas and no "#" marker,
                           ' and judged values follow the path.
                           M.CommonDialog1Save.FileName = Path.Combine(Dir, "saved.csv")
                           Answers.Enqueue("Save")
                           M.smnSave.PerformClick()
                           Dim lines = File.ReadAllLines(Path.Combine(Dir, "saved.csv"))
                           Check("12 one dialog", Messages.Count = 1)
                           Check("12 saved", lines.Length = 5 And lines(4).Contains("""Dunes"",""Cy Ode"",""Color"",""No file"","""","""",") And Not lines(3).Contains("#") And lines(0).Contains("""Sunrise"",""Ann Lee"",""Color"",""" & Dir & "/p1.jpg"",""23"",""7"""))
                       End Sub)
        ' Each caption is recorded when the info text goes back to empty, which happens between
        ' pictures.
        AddHandler F.PictureForm.txtInfo.TextChanged, Sub()
                                                          If F.PictureForm.txtInfo.Text = "" And LastInfo <> "" Then Shown.Add(LastInfo)
                                                          LastInfo = F.PictureForm.txtInfo.Text
                                                      End Sub
        Run("14 slide and award show", Sub()
                                           ' "Yes" shows captions: one for each of the five rows,
                                           ' in "author, name" form, ending with the closing
                                           ' message and the picture form hidden.
                                           Answers.Enqueue("Yes")
                                           M.cmdSlideShow.PerformClick()
                                           Check("14 slide show", Shown.Count = 5 And Shown.Contains("Ann Lee, Sunrise") And Saw("That's all folks!") And Not F.PictureForm.Visible)
                                           Dim seen As New List(Of String)
                                           ' With "No" there are no captions, so the images shown
                                           ' are sampled every 10 ms while the show runs; both the
                                           ' first and the last row's images must appear.
                                           Dim watch As New Timer With {.Interval = 10}
                                           AddHandler watch.Tick, Sub() seen.Add(F.PictureForm.PictureBox1.ImageLocation)
                                           watch.Start()
                                           Answers.Enqueue("No")
                                           M.cmdSlideShow.PerformClick()
                                           watch.Stop()
                                           Check("14 caption-free show from the first row", seen.Contains(Cell(11, 0)) And seen.Contains(Cell(11, 3)))
                                           ' Five totals are set, then awards; answering the input
                                           ' box with "1" shows only the first place, which is
                                           ' entry 1 by Ann Lee.
                                           Totals("24", "20", "15", "12", "10")
                                           AHM = False
                                           M.cmdAwards.PerformClick()
                                           Shown.Clear()
                                           InputAnswers.Enqueue("1")
                                           M.cmdAwardShow.PerformClick()
                                           Check("14 award show", Shown.Count = 1 AndAlso Shown(0).StartsWith("First place, Ann Lee"))
                                           Shown.Clear()
                                           ' Answering "Award" must show three pictures.
                                           InputAnswers.Enqueue("Award")
                                           M.cmdAwardShow.PerformClick()
                                           Check("14 award show by name", Shown.Count = 3)
                                           CancelShow = False
                                           F.PictureForm.Show()
                                           ' Escape on the picture form sets CancelShow and hides
                                           ' the form.
                                           Raise(F.PictureForm, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                                           Check("14 esc closes", CancelShow And Not F.PictureForm.Visible)
                                       End Sub)
        Run("15 slide-show file", Sub()
                                      Dim l = F.frmListCreation
                                      ' The folder is entered by adding its name under the parent
                                      ' path and double-clicking it, after which its four JPEGs
                                      ' are listed.
                                      M.MakeFileForSlideshowToolStripMenuItem.PerformClick()
                                      Check("15 drives", l.cmbDrives.Items.Count > 0)
                                      l.txtPath.Text = Path.GetDirectoryName(Dir)
                                      l.lstDirectories.Items.Add(Path.GetFileName(Dir))
                                      l.lstDirectories.SelectedIndex = l.lstDirectories.Items.Count - 1
                                      Raise(l.lstDirectories, "OnDoubleClick", EventArgs.Empty)
                                      Check("15 files", l.lstFiles.Items.Count = 4)
                                      l.txtFileName.Text = "show.csv"
                                      l.cmdCreateFile.PerformClick()
                                      Dim lines = File.ReadAllLines(Path.Combine(Dir, "show.csv"))
                                      ' Each line's fourth field comes from UniqueRandomString, so
                                      ' four distinct values are expected. The name is the file
                                      ' name without its extension, the author a default text, and
                                      ' the path is last.
                                      Dim keys = lines.Select(Function(x) x.Split(","c)(3)).Distinct().Count()
                                      Check("15 file", lines.Length = 4 And keys = 4 And lines.Any(Function(x) x.Contains(",""p4"",""Author not specified"",") And x.EndsWith("""" & Dir & "/p4.jpg""")))
                                      ' Create-and-open also loads the new list: four entries,
                                      ' each linked to an existing file, with the file name shown.
                                      l.cmdCreateAndOpen.PerformClick()
                                      Check("15 opened", Numofentries = 4 And File.Exists(Cell(11, 3)) And M.lblFilename.Text = "show.csv")
                                      M.MakeFileForSlideshowToolStripMenuItem.PerformClick()
                                      l = F.frmListCreation
                                      ' Double-clicking with no directory selected must not fail,
                                      ' and choosing the drive "/" shows that drive's own files,
                                      ' where there are no JPEGs.
                                      Raise(l.lstDirectories, "OnDoubleClick", EventArgs.Empty)
                                      l.txtPath.Text = Dir
                                      Raise(l.lstDirectories, "OnDoubleClick", EventArgs.Empty)
                                      l.cmbDrives.SelectedItem = "/"
                                      Check("15 drive lists its own files", l.txtPath.Text = "/" And l.lstFiles.Items.Count = 0)
                                      l.txtFileName.Text = "none.csv"
                                      ' An empty file list is refused with a message; the form
                                      ' stays open and the previously loaded file stays loaded.
                                      l.cmdCreateAndOpen.PerformClick()
                                      Check("15 empty list not opened", Saw("No files of a given type") And l.Visible And M.lblFilename.Text = "show.csv")
                                  End Sub)
        Run("16 help about register", Sub()
                                          ' The help form shows a long manual, About names the
                                          ' program, and the register form opens without
                                          ' registering.
                                          M.smnHelp.PerformClick()
                                          Check("16 help", F.frmHelp.Visible And F.frmHelp.RichTextBox1.Text.Length > 1000 And Saw("Manual"))
                                          M.smnAbout.PerformClick()
                                          Check("16 about", Saw("Judging software"))
                                          M.RegisterToolStripMenuItem.PerformClick()
                                          Check("16 register", F.frmRegister.Visible And Not Registered)
                                      End Sub)
        Run("17 standings darken info exit", Sub()
                                                 ' The standings box opens the results, its Clear
                                                 ' empties the list, and Darken toggles between
                                                 ' DimGray and LightGray along with its caption.
                                                 Raise(M.chkStanding, "OnClick", EventArgs.Empty)
                                                 Check("17 results", F.frmResults.Visible)
                                                 F.frmStanding.cmdClear.PerformClick()
                                                 Check("17 clear", F.frmStanding.lstImmediate.Items.Count = 0)
                                                 M.cmdDarken.PerformClick()
                                                 Check("17 darken", M.BackColor = Drawing.Color.DimGray And M.cmdDarken.Text = "Lighten")
                                                 M.cmdDarken.PerformClick()
                                                 Check("17 lighten", M.BackColor = Drawing.Color.LightGray And M.cmdDarken.Text = "Darken")
                                                 ' The dark option also colors the scan dialog;
                                                 ' unchecking chkShow hides the file-name label.
                                                 M.chkDark.Checked = True
                                                 Check("17 dark box", F.frmScan.BackColor = Drawing.Color.DimGray)
                                                 M.chkShow.Checked = False
                                                 Check("17 info hidden", Not M.lblFilename.Visible)
                                                 F.frmListCreation.cmdExit.PerformClick()
                                                 Check("17 exit", Not F.frmListCreation.Visible)
                                             End Sub)
        Run("4 and 11 reopened list", Sub()
                                          ' The deleted record is put first, so opening must start
                                          ' scanning at row 1, the first entry not deleted.
                                          Dim deleted = File.ReadAllLines(Path.Combine(Dir, "entries_ItemsDeleted.csv")).First(Function(x) x.StartsWith("0,"))
                                          OpenCompetition({deleted}.Concat(Entries()).Concat({"6,Cove,Di Fox,Color"}).ToArray())
                                          Check("11 deleted not judged", selectedrow = 1 And M.lblPicName.Text = "Sunrise")
                                          ' Entry 6 has no image field, so the judged file writes
                                          ' "No file" in its place before the total 20.
                                          Scan("6")
                                          Vote("5555")
                                          Check("4 judged without a link", File.ReadAllText(Path.Combine(Dir, "entries_judged_All.csv")).Contains("6,""Cove"",""Di Fox"",""Color"",""No file"",""20"""))
                                      End Sub)
    End Sub
End Module
