' Loads competition entries into a grid and a parallel Entry array, then shows their pictures for
' judging and in slide shows. OpenModelFile reads ModelFile.csv from the application folder into
' grdTable1 and fills the category and author filters and the add form's category list. Any
' runtime error during that load hands control to OpenDefaultItems, which builds ten sample
' entries and writes them out as Model-Shrt.csv. ShowPicture stores the selected row's link in
' picFile, and a click on the preview sends it through ShowBigPicture to PictureForm for voting.
' The two slide show handlers step through the grid rows, pause through Wait, and stop early when
' CancelShow becomes True.
Imports Microsoft.VisualBasic.Compatibility
Imports Judging.FileHandling

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Sub OpenModelFile()

        ' The trailing backslash lets file names be appended directly.
        mStrAppPath = My.Application.Info.DirectoryPath & "\"
        ' From here to Exit Sub, any runtime error jumps to WriteNewFile, so a missing file or a
        ' malformed line replaces the whole load with the sample list.
        On Error GoTo WriteNewFile		'If error then this file is probably not there, so go to write default model file procedure. Done to error duplicates
        'Ok, lets open this file.....

        FileOpen(1, mStrAppPath & "ModelFile.csv", OpenMode.Input)

        'Check to be sure everything is as it should be

        lblCategory.Visible = True
        cmdSort.Visible = True
        cmbCategories.Visible = True
        cmbSort.Visible = True
        cmdAwards.Visible = True
        cmdFindties.Visible = True
        cmdScan.Visible = True

        'Try to open up the model file and import all of the data
        lblFilename.Text = "ModelFile.csv"

        lblDirectory.Text = mStrAppPath

        Dim stringinput As String
        Dim fields As Object
        Dim row As Integer
        Dim CategoryFound As Boolean = False
        Dim AuthorFound As Boolean = False
        Dim j As Short
        Dim i As Short

        Dim lineCount As Short = 0

        cmbCategories.Items.Clear() 'Just to be extra careful, clear the combo boxes
        cmbAuthors.Items.Clear()

        cmbCategories.Text = "All"
        cmbAuthors.Text = "All"

        ' Adds "All" once if the cleared list lacks it, so each filter has a no-filter choice.
        For i = 0 To cmbCategories.Items.Count
            If VB6.GetItemString(cmbCategories, i) = "All" Then
                CategoryFound = True
            End If
        Next i

        If CategoryFound = False Then
            cmbCategories.Items.Add("All")
            CategoryFound = False
        End If

        For i = 0 To cmbAuthors.Items.Count
            If VB6.GetItemString(cmbAuthors, i) = "All" Then
                AuthorFound = True
            End If
        Next i

        If AuthorFound = False Then
            cmbAuthors.Items.Add("All")
            AuthorFound = False
        End If

        ' An empty file skips the read loop and leaves the entry count at zero.
        If EOF(1) Then GoTo CleanupModelFile		  'Check the end of file, if at the end then close and get out

        Do
            stringinput = LineInput(1)	'Read a line from the file
            ' The eight extra commas add eight fields, so a line of four fields (number, name,
            ' author, category) still splits into twelve and fields(11) exists; a line of three or
            ' fewer fields makes fields(11) fail, and the error handler loads the sample list
            ' instead.
            stringinput = stringinput & ",,,,,,,,"	 'Pad with number of commas equal to number of columns to avoid index errors from missing data

            ' Stripping double quotes removes the quoting that WriteLine puts round strings in
            ' files this form writes, but a comma inside a quoted field still splits that field in
            ' two.
            stringinput = Replace(stringinput, Chr(34), "", 1, -1, CompareMethod.Binary)

            'This next little bit is a neat little function. First, it spilts the line up into the component strings based upon their position
            'in the stringinput string. (For example, if stringinput were a1,b2,c3, this line would assign a1 to fields(0),b2 to fields(1) and c3 to fields(2)
            fields = Split(stringinput, ",")

            'This next bit just formats the data and assigns the proper fields (EntryNumber, EntryName, EntryAuthor and EntryCategory) to each
            'cell in the appropriate column

            With grdTable1
                ' Fields 0 to 3 map straight across, field 4 (the picture link) moves to column
                ' 11, and fields 5 to 11 shift down into columns 4 to 10; for example
                ' "7,Beach,A,Landscape,b.jpg" puts b.jpg in column 11 and leaves columns 4 to 10
                ' blank.
                row = .Rows.Add()
                ' Val turns the entry number into a number and yields 0 for text that does not
                ' start with digits.
                .Item(0, row).Value = Val(fields(0))
                .Item(1, row).Value = fields(1)
                .Item(2, row).Value = fields(2)
                .Item(3, row).Value = fields(3)
                .Item(4, row).Value = fields(5)
                .Item(5, row).Value = fields(6)
                .Item(6, row).Value = fields(7)
                .Item(7, row).Value = fields(8)
                .Item(8, row).Value = fields(9)
                .Item(9, row).Value = fields(10)
                .Item(10, row).Value = fields(11)
                .Item(11, row).Value = fields(4)
            End With
            'Now that the category has been read in, loop through all the combo box entries, and see if
            'The indeicies match. If they don't id the value (the category - sosme entry fields(3)) in the combo box.
            For i = 0 To cmbCategories.Items.Count
                If VB6.GetItemString(cmbCategories, i) = fields(3) Then ' Category list	
                    CategoryFound = True
                End If
            Next i
            ' Each category is added only once; the flag is reset after every row so the next row
            ' is checked afresh.
            If CategoryFound = False Then cmbCategories.Items.Add(fields(3)) ' If not found, add it to the combo box
            CategoryFound = False

            'Now that the Author has been read in, loop through all the combo box entries, and see if
            'The indeicies match. If they don't id the value (the Author - sosme entry fields(2)) in the combo box.

            For i = 0 To cmbAuthors.Items.Count
                ' Same check for authors, keeping one combo entry per distinct author.
                If VB6.GetItemString(cmbAuthors, i) = fields(2) Then ' Author list	
                    AuthorFound = True
                End If
            Next i
            If AuthorFound = False Then cmbAuthors.Items.Add(fields(2)) 'If not found, add it to the combo box
            AuthorFound = False
            ' lineCount counts lines read and becomes both entry counts below.
            lineCount = lineCount + 1
        Loop Until EOF(1)	'Keep looping until we reach the end of the file

CleanupModelFile:
        NumofentriesTotal = lineCount
        FileClose(1)
        ' A bound of lineCount gives lineCount+1 slots (0 to lineCount), matching the inclusive loop
        ' below, which copies grid rows 0 to lineCount.
        ReDim Entry(NumofentriesTotal)

        'Lets use the IndEntry information to hold the data

        For j = 0 To NumofentriesTotal

            ' Entry(j) mirrors grid row j; the total goes through Val, so a blank total becomes 0,
            ' and the link comes from column 11.
            Entry(j).EntryNumber = grdTable1.Rows(j).Cells(0).Value
            Entry(j).EntryName = grdTable1.Rows(j).Cells(1).Value
            Entry(j).EntryAuthor = grdTable1.Rows(j).Cells(2).Value
            Entry(j).EntryCategory = grdTable1.Rows(j).Cells(3).Value
            Entry(j).EntryTotal = Val(grdTable1.Rows(j).Cells(4).Value)
            Entry(j).EntryLink = grdTable1.Rows(j).Cells(11).Value

        Next

        ' The add form's category list mirrors the combo but leaves out "All".
        frmAdd.lstCategory.Items.Clear()

        For j = 0 To cmbCategories.Items.Count
            If VB6.GetItemString(cmbCategories, j) <> "All" Then frmAdd.lstCategory.Items.Add(VB6.GetItemString(cmbCategories, j)) ' Go through all items and add to category list on add form
        Next

        Numofentries = lineCount 'Returns total number of entries		
        NumofentriesTotal = lineCount 'Returns total number of entries		

        ' Selection starts at grid row 0, the row ShowPicture reads.
        selectedrow = 0

        Me.Show()
        txtInputDemo.ReadOnly = True
        Exit Sub
' Reached only through the error handler; the normal path ends at the Exit Sub above.
WriteNewFile:
        FileClose(1)
        grdTable1.Rows.Clear()
        OpenDefaultItems()

    End Sub

    Public Sub ShowPicture()
        'Show the picture if a row is clicked
        lblSum.Visible = False
        PictureBox1.ImageLocation = ""
        lblFullScreen.Visible = False

        ' picFile is updated before the online check, so it names the selected row's link even
        ' when that picture is not loaded.
        picFile = grdTable1.Rows(selectedrow).Cells(11).Value.ToString

        ' Links containing "http" are loaded only when ShowOnLine is on; otherwise ImageLocation
        ' stays empty, which makes PictureBox1_Click ignore clicks.
        If picFile.IndexOf("http") >= 0 And ShowOnLine = False Then
            Exit Sub
        End If

        Try
            ' The full-screen marker label is shown only when FullScreen is on.
            PictureBox1.ImageLocation = picFile
            PictureBox1.Visible = True
            If FullScreen = True Then lblFullScreen.Visible = True
        Catch
            lblFullScreen.Visible = False
            Exit Sub
        End Try
        ' DoEvents lets the preview repaint before the caller continues.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub ShowBigPicture()
        ' Does nothing unless FullScreen is on, and shows whatever picFile ShowPicture last set.
        If FullScreen = True Then
            PictureForm.PictureBox1.ImageLocation = picFile
            PictureForm.Show()

            ' With the setup box ticked, the picture appears without the vote prompt, and the vote
            ' boxes and inputs keep their previous state.
            If frmSetup.chkOnlyShow.Checked = True Then
                Exit Sub
            End If

            With PictureForm
                ' The six vote boxes are set black and then lime in the same pass with no repaint
                ' between, so they end lime and behind the other controls.
                .txtB1.BackColor = Color.Black
                .txtB2.BackColor = Color.Black
                .txtB3.BackColor = Color.Black
                .txtB4.BackColor = Color.Black
                .txtB5.BackColor = Color.Black
                .txtB6.BackColor = Color.Black
            End With

            PictureForm.txtPicInfo.Visible = True
            PictureForm.txtPicInfo.ForeColor = Color.Lime
            PictureForm.txtPicInfo.Text = "Enter your vote now"

            With PictureForm
                .txtB1.SendToBack()
                .txtB2.SendToBack()
                .txtB3.SendToBack()
                .txtB4.SendToBack()
                .txtB5.SendToBack()
                .txtB6.SendToBack()
                .txtB1.BackColor = Color.Lime
                .txtB2.BackColor = Color.Lime
                .txtB3.BackColor = Color.Lime
                .txtB4.BackColor = Color.Lime
                .txtB5.BackColor = Color.Lime
                .txtB6.BackColor = Color.Lime
            End With
            ' Both vote inputs are cleared so the next vote starts empty.
            txtInputDemo.Text = ""
            PictureForm.txtInput.Text = ""

        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        ' An empty ImageLocation means no picture was loaded (cleared at the start of ShowPicture
        ' or skipped as online), so there is nothing to enlarge.
        If PictureBox1.ImageLocation = "" Then Exit Sub
        ShowBigPicture()

    End Sub

    Private Sub cmdSlideShow_Click(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmdSlideShow.Click

        ' CancelShow is reset before each show; the loops check it between pictures, and Wait's
        ' DoEvents lets other handlers run and change it while a picture is up.
        CancelShow = False

        'Clean the info

        CleanInfo()

        Dim ctr As Short
        Dim response As Object
        Dim entryAuthor As String
        Dim entryName As String

        ' Yes captions each picture with its author and name; No shows the pictures alone.
        response = MsgBox("Should I show the author and picture name?", MsgBoxStyle.YesNo)
        If response = MsgBoxResult.Yes Then
            PictureForm.PictureBox1.Visible = True
            PictureForm.txtInfo.Visible = True

            PictureForm.Show()
            For ctr = 0 To Numofentries - 1
                ' Cancelling returns at once, skipping the closing message and leaving PictureForm
                ' shown.
                If CancelShow = True Then Exit Sub
                ' The name in column 1 loses ".jpg", and column 2 supplies the author, so the
                ' caption reads "author, name".
                entryName = grdTable1.Item(1, ctr).Value.ToString.Replace(".jpg", "")
                entryAuthor = grdTable1.Item(2, ctr).Value
                PictureForm.txtInfo.Text = entryAuthor & ", " & entryName
                ' Caption width is estimated at 8 pixels a character plus 10; "Ann Lee, Beach" (14
                ' characters) gives 14*8+10 = 122 pixels.
                PictureForm.txtInfo.Width = Len(PictureForm.txtInfo.Text) * 8 + 10
                picFile = grdTable1.Item(11, ctr).Value
                PictureForm.PictureBox1.ImageLocation = picFile
                PictureForm.txtInfo.BringToFront()
                Wait(ShowTime)
                ' Caption and picture are cleared after each pause, before the next row.
                PictureForm.txtInfo.Text = ""
                PictureForm.PictureBox1.ImageLocation = ""

                System.Windows.Forms.Application.DoEvents()
            Next ctr
            PictureForm.txtInfo.Visible = False

        Else
            PictureForm.txtInfo.Visible = False
            PictureForm.PictureBox1.Visible = True
            PictureForm.Show()
            ' The caption-free show counts from grid row 0 to Numofentries - 1.
            For ctr = 0 To Numofentries - 1
                If CancelShow = True Then Exit Sub
                picFile = grdTable1.Item(11, ctr).Value
                PictureForm.PictureBox1.ImageLocation = picFile
                Wait(ShowTime)
            Next ctr
        End If

        ' Reached only when a show runs to the end without cancelling.
        MsgBox("That's all folks!")
        PictureForm.Hide()

    End Sub

    ''' <summary>
    ''' Sleeps in 100 ms steps with DoEvents between, so the forms keep processing events during the
    ''' pause; the inclusive bound adds a step, so 2 seconds gives 21 steps (about 2.1 s), 1.5 gives
    ''' 16, and 0 still gives one.
    ''' </summary>
    Public Sub Wait(ByVal seconds As Single)
        Dim ctr As Short
        For ctr = 0 To seconds * 10
            System.Threading.Thread.Sleep(100) ' Pause for a moment'
            System.Windows.Forms.Application.DoEvents() ' Let windows do other events
        Next ctr
    End Sub

    Private Sub cmdAwardShow_Click(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles cmdAwardShow.Click
        Dim awardsToShow As String

        CancelShow = False

        CleanInfo()

        awardsToShow = InputBox("Which awards should I show? (All, 1, 2, 3, Award, HM)", "Show Selection", "All")

        ' Cancelling or clearing the input box returns an empty string, which ends the handler
        ' before any picture is shown.
        If awardsToShow = "" Then Exit Sub
        Dim ctr As Short
        Dim entryAuthor As String
        Dim entryName As String
        Dim Awardctr As Single

        ' Awardctr counts only the pictures actually shown.
        Awardctr = 0

        PictureForm.PictureBox1.Visible = True
        PictureForm.txtInfo.Visible = True

        PictureForm.Show()
        For ctr = 0 To Numofentries - 1
            If CancelShow = True Then Exit Sub ' Stop the show if esc has been hit
            entryName = grdTable1.Item(1, ctr).Value.ToString.Replace(".jpg", "") ' Use to getr the .jpg string then replace with nothing, second parameter above
            entryAuthor = grdTable1.Item(2, ctr).Value
            ' The caption joins column 3, the author and the name; it is set before the filter, so
            ' a skipped row's text is simply overwritten by the next row.
            PictureForm.txtInfo.Text = grdTable1.Item(3, ctr).Value & ", " & entryAuthor & ", " & entryName

            ' Rows with an empty column 3 are skipped under every choice, including "All".
            If grdTable1.Item(3, ctr).Value <> "" Then ' if not blank

                ' Case values are tried top to bottom against the typed text.
                Select Case awardsToShow
                    Case "All"
                        ' Just fall through continue show normally
                    Case Str(Val("1st")) Or Str(Val("1"))
                        If grdTable1.Item(3, ctr).Value = "First place" Then ' check for first place
                            ' Fall through then wait then clean
                        Else
                            Continue For ' go on to next entry
                        End If
                    Case Str(Val("2nd")) Or Str(Val("2"))
                        If grdTable1.Item(3, ctr).Value = "Second place" Then ' check for seconf place
                            ' Fall through
                        Else
                            Continue For ' go on to next entry
                        End If
                    Case Str(Val("3rd")) Or Str(Val("3"))
                        If grdTable1.Item(3, ctr).Value = "Third place" Then ' check for third place
                            ' Fall through
                        Else
                            Continue For ' go on to next entry
                        End If
                    Case "HM"
                        If grdTable1.Item(3, ctr).Value = "Honorable mention" Then ' check for hm
                            ' Fall through
                        Else
                            Continue For ' go on to next entry
                        End If
                    Case "Award"
                        ' "Award" accepts the three places and an explicit "Award" value, but not
                        ' honorable mentions.
                        If grdTable1.Item(3, ctr).Value = "First place" Or _
                            grdTable1.Item(3, ctr).Value = "Second place" Or _
                            grdTable1.Item(3, ctr).Value = "Third place" Or _
                            grdTable1.Item(3, ctr).Value = "Award" Then
                            ' Fall through to end
                        Else
                            Continue For ' go on to next entry
                        End If
                    Case Else
                        Exit Sub ' bad input
                End Select

                ' Only rows that pass the filter reach here; width and timing follow the same
                ' rules as the plain slide show.
                picFile = grdTable1.Item(11, ctr).Value
                PictureForm.PictureBox1.ImageLocation = picFile

                PictureForm.txtInfo.Width = Len(PictureForm.txtInfo.Text) * 8 + 10
                PictureForm.txtInfo.BringToFront()
                Awardctr = Awardctr + 1
                System.Windows.Forms.Application.DoEvents()
                Wait(ShowTime)
                PictureForm.txtInfo.Text = ""
                PictureForm.PictureBox1.ImageLocation = ""
                System.Windows.Forms.Application.DoEvents()
            End If

        Next ctr

        ' Hides the vote prompt that ShowBigPicture may have left visible on PictureForm.
        PictureForm.txtPicInfo.Visible = False

        ' The closing message appears only after more than ten pictures were shown; the form is
        ' hidden either way.
        If Awardctr > 10 Then
            MsgBox("That's all folks!")
        End If

        PictureForm.Hide()

    End Sub
    Private Sub mnuSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSetup.Click
        frmSetup.SetupFileOpen()
        frmSetup.Show()
    End Sub
    ''' <summary>
    ''' Fallback when ModelFile.csv cannot be read: shows the same controls as a normal load, builds
    ''' the sample list, then saves it.
    ''' </summary>
    Private Sub OpenDefaultItems()
        lblCategory.Visible = True
        cmdSort.Visible = True
        cmbCategories.Visible = True
        cmbSort.Visible = True
        cmdAwards.Visible = True
        cmdFindties.Visible = True
        cmdScan.Visible = True

        Dim stringinput As String

        cmbCategories.Items.Clear() 'Just to be extra careful, clear the combo boxes
        cmbAuthors.Items.Clear()

        cmbCategories.Text = "All" 'Clear out the text - I'm paranoid
        cmbAuthors.Text = "All"

        ' Each sample line follows the file layout OpenModelFile reads (number, name, author,
        ' category, link) and is passed to OpeningProcedure with its entry number.
        stringinput = "1,Mormon Temple,Alan Porter,Architecture Color,http://photos.example/club/August 08/images/08august_5_mormon_temple.jpg"
        OpeningProcedure(stringinput, 1)

        stringinput = "2,Mission San Juan Capistrano,Beth Norris,Architecture Color,http://photos.example/club/August 08/images/08august_6_mission_san_juan_capistrano.jpg"
        OpeningProcedure(stringinput, 2)

        stringinput = "3,Berlin,Carl Dorsey,Architecture Color,http://photos.example/club/August 08/images/08august_7_berlin.jpg"
        OpeningProcedure(stringinput, 3)

        stringinput = "4,The Kiss,Carl Dorsey,Pictorial Color,http://photos.example/club/August 08/images/08august_8_the_kiss.jpg"
        OpeningProcedure(stringinput, 4)

        stringinput = "5,Door,Dana Whitfield,Pictorial Color,http://photos.example/club/August 08/images/08august_9_door.jpg"
        OpeningProcedure(stringinput, 5)

        stringinput = "6,Beach,Ellen Hart,Landscape Color,http://photos.example/club/August 08/images/08august_10_beach.jpg"
        OpeningProcedure(stringinput, 6)

        stringinput = "7,Little Fire Ring,Frank Mercer,Landscape Color,http://photos.example/club/September 08/images/08sept_2_little_fire_ring.jpg"
        OpeningProcedure(stringinput, 7)

        stringinput = "8,Snail Escape,Carl Dorsey,Nature Color,http://photos.example/club/September 08/images/08sept_3_snail_escape.jpg"
        OpeningProcedure(stringinput, 8)

        stringinput = "9,Thai Longneck,Greta Holm,Portrait Color,http://photos.example/club/September 08/images/08sept_10_thai_longneck.jpg"
        OpeningProcedure(stringinput, 9)

        stringinput = "10,Surfer,Hugo Lind,People Activity Color,http://photos.example/member/images/albums/USA/Solana Beach/IMG_8558-3"
        OpeningProcedure(stringinput, 10)

        'Repopulate the list box on the add form with the current categories

        Dim ctr As Short

        frmAdd.lstCategory.Items.Clear()

        For ctr = 0 To cmbCategories.Items.Count
            If VB6.GetItemString(cmbCategories, ctr) <> "All" Then frmAdd.lstCategory.Items.Add(VB6.GetItemString(cmbCategories, ctr)) ' Go through all items and add to category list on add form
        Next

        ' "All" is added after the sample categories, so it comes last in both combos and stays
        ' out of the add form list.
        cmbCategories.Items.Add("All")
        cmbAuthors.Items.Add("All")

        ' Entry gets NumofentriesTotal+2 slots; the loop fills slots 0 to NumofentriesTotal-1,
        ' grid row j into Entry(j), as OpenModelFile does.
        ReDim Entry(NumofentriesTotal + 1)

        'Lets use the IndEntry information to hold the data

        Dim j As Short

        With grdTable1
            For j = 0 To NumofentriesTotal - 1

                Entry(j).EntryNumber = .Item(0, j).Value
                Entry(j).EntryName = .Item(1, j).Value
                Entry(j).EntryAuthor = .Item(2, j).Value
                Entry(j).EntryCategory = .Item(3, j).Value
                Entry(j).EntryTotal = Val(.Item(4, j).Value)
                Entry(j).EntryLink = .Item(11, j).Value

            Next
        End With

        ' Selection starts at grid row 0, the row ShowPicture reads.
        selectedrow = 0

        Me.Show()
        txtInputDemo.ReadOnly = True

        ' Write the default to a short file
        On Error GoTo DefaultWriteProblem

        ' From here any error goes to DefaultWriteProblem, which only reports it, so the slide
        ' show buttons are not made visible.
        mStrAppPath = My.Application.Info.DirectoryPath & "\"
        ' values holds one row with indices 0 to 11, so the inner loop needs a grid of at most
        ' twelve columns.
        Dim values(11)


        lblDirectory.Text = mStrAppPath

        ' Saved as Model-Shrt.csv, a different name from the ModelFile.csv that OpenModelFile
        ' reads.
        lblFilename.Text = "Model-Shrt.csv"

        FileOpen(1, mStrAppPath & "Model-Shrt.csv", OpenMode.Output)

        Dim row, col As Short

        ' Writes rows 0 to RowCount - 2, which is every row except the last.
        For row = 0 To grdTable1.RowCount - 2
            For col = 0 To grdTable1.ColumnCount - 1
                If col = 11 Then
                    ' An empty link is written as the text "No file".
                    If grdTable1.Item(11, row).Value.ToString = "" Then
                        values(col) = "No file"
                    Else
                        values(col) = grdTable1.Item(11, row).Value
                    End If
                Else
                    values(col) = grdTable1.Item(col, row).Value
                End If
            Next col
            ' WriteLine separates values with commas and quotes strings, and it writes the link
            ' fifth, matching the field order OpenModelFile maps into column 11.
            WriteLine(1, values(0), values(1), values(2), values(3), values(11), values(4), values(5), values(6), values(7), values(8), values(9), values(10))
        Next row

        FileClose(1)

        ' The slide show buttons appear only after the file has been written.
        cmdSlideShow.Visible = True
        cmdAwardShow.Visible = True

        Exit Sub

DefaultWriteProblem:
        MsgBox("Problem with default file writing.")

    End Sub

End Class
