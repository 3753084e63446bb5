' Loads a comma-separated entry list into MainForm's grid and writes the grid back out as judged,
' award, added or deleted CSV files in the same directory. The loader keeps only lines whose
' category field matches the category box, or every line when the box reads All. Reading moves
' field 4 to the grid's last column and every save moves it back, so saved lines keep the input's
' field order. Every routine uses file number 1, so none can run while another holds that number
' open. After loading, control passes to MainForm.start and then MainForm.ScanNext.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Module FileHandling
    ''' <summary>
    ''' One entry: number, name, author, category, total, linked file and a mark from each of up to
    ''' six judges.
    ''' </summary>
    Public Structure IndEntry
        Dim EntryNumber As Short        'keep array 0 empty
        Dim EntryName As String
        Dim EntryAuthor As String
        Dim EntryCategory As String
        Dim EntryTotal As Single
        Dim EntryLink As String
        Dim EntryJ1 As Short
        Dim EntryJ2 As Short
        Dim EntryJ3 As Short
        Dim EntryJ4 As Short
        Dim EntryJ5 As Short
        Dim EntryJ6 As Short
    End Structure
    ''' <summary>
    ''' Indexes run from 0 to 50, so each of these arrays holds 51 names.
    ''' </summary>
    Public Initials(50) As String
    Public FullName(50) As String
    Public GuessNames As Short = 0

    ''' <summary>
    ''' Declared without bounds, so it must be sized with ReDim before any element is used.
    ''' </summary>
    Public Entry() As IndEntry
    Public Numofentries As Short
    Public NumofentriesTotal As Short
    Public clicknum As Short
    Public selectedrow As Short
    Public selectedcolumn As Short
    Public RowSelected As Boolean
    Public mStrAppPath As String
    Public Const conSuccess As Short = 1
    Public Const conFailure As Short = 0
    Public ScanCancelled As Boolean
    Public ScanInput As String
    Public NumofJudges As Short
    Public comingFromNewFile As Boolean = False
    Public CancelShow As Boolean = False

    Public ShowPicName As Boolean = True
    Public ShowTime As Single = 2      '2 seconds time of image display
    Public FullScreen As Boolean = True
    Public FSTHM As Boolean = False
    Public FSHM As Boolean = False
    Public AHM As Boolean = True
    Public HMO As Boolean = False
    Public DisplayScores As Boolean = True
    Public EnableAdd As Boolean = False
    Public PercentageAwards, PercentageHM As Single
    Public DeleteHighAndLow As Boolean
    Public AbstainBy0Vote As Boolean
    Public ShowOnLine As Boolean
    Public ShowAll As Boolean = False
    Public ShowIndicators As Boolean = True
    Public EntryNotValid As Boolean = True
    Public ToRejudge As Boolean = True
    Public ScanClicked As Boolean = False
    Public Registered As Boolean = False
    ''' <summary>
    ''' Rebuilds the grid from the input file for the current category, then selects row 1 and
    ''' restarts scanning.
    ''' </summary>
    Sub OpenInputFileAgain()
        Dim lineText As String
        Dim fields As Object
        Dim linecount As Short
        mStrAppPath = My.Application.Info.DirectoryPath & "\"
        ' Starts at 1 and grows by one for each row added, so the number of rows loaded is
        ' linecount - 1.
        linecount = 1
        ' The directory label text is joined straight to the filename, with no separator added, so
        ' the directory text must already end with one.
        FileOpen(1, MainForm.lblDirectory.Text + MainForm.lblFilename.Text, OpenMode.Input)
        Do Until EOF(1)       'reads file until no more lines left.
            lineText = LineInput(1)
            ' Eight extra commas make any line with at least four fields split into twelve or
            ' more. For example, "7,Title,Author,Color" gives indexes 0 to 11, so the reads up to
            ' fields(11) below find empty strings instead of running out of range.
            lineText = lineText + ",,,,,,,,"
            fields = Split(lineText, ",")
            ' A line is kept when field 3 equals the category box text exactly, and every line is
            ' kept when the box reads All.
            If (fields(3) = MainForm.cmbCategories.Text Or MainForm.cmbCategories.Text = "All") Then
                With MainForm.grdTable1
                    Dim idx As Integer = .Rows.Add()
                    ' Val turns the entry number into a number and gives 0 when the field doesn't
                    ' start with digits.
                    .Item(0, idx).Value = Val(fields(0))
                    .Item(1, idx).Value = fields(1)
                    .Item(2, idx).Value = fields(2)
                    .Item(3, idx).Value = fields(3)
                    ' Fields 5 to 11 fill columns 4 to 10, and field 4 goes last, into column 11.
                    ' The save routines write column 11 back as the fifth field.
                    .Item(4, idx).Value = fields(5)
                    .Item(5, idx).Value = fields(6)
                    .Item(6, idx).Value = fields(7)
                    .Item(7, idx).Value = fields(8)
                    .Item(8, idx).Value = fields(9)
                    .Item(9, idx).Value = fields(10)
                    .Item(10, idx).Value = fields(11)
                    .Item(11, idx).Value = fields(4)
                End With
                linecount += 1
            End If
        Loop
        FileClose(1)
        ' Reads column 1 of row index 1, which is the second row, so at least two rows must have
        ' been loaded or this throws.
        MainForm.lblPicName.Text = MainForm.grdTable1.Item(1, 1).Value
        Numofentries = linecount - 1
        selectedrow = 1
        MainForm.start()
        MainForm.ScanNext()
    End Sub
    Sub SaveOutputFile()
        ' Any failure jumps to WriteError and shows a message. This includes a filename with no dot,
        ' where InStr gives 0 and Mid gets a length of -1. For example, entries.csv with category
        ' Color is saved as entries_judged_Color.csv.
        On Error GoTo WriteError

        'it says "writing" rather than using a variable for file name since there are just too many file names and people move them around.
        FileOpen(1, MainForm.lblDirectory.Text + "/" + Mid(MainForm.lblFilename.Text, 1, InStr(1, MainForm.lblFilename.Text, ".") - 1) + "_judged_" + MainForm.cmbCategories.Text + ".csv", OpenMode.Output)
        Dim row, column As Short
        Dim values(11) As Object
        ' The loop stops at RowCount - 2, so the grid's last row is never written.
        For row = 0 To (MainForm.grdTable1.RowCount - 2)
            For column = 0 To (MainForm.grdTable1.ColumnCount - 1)
                ' For column 11, the value written is "No file" when the link is empty, otherwise
                ' the link itself.
                If column = 11 Then
                    If MainForm.grdTable1.Item(11, row).Value = "" Then
                        values(column) = "No file"
                    Else
                        values(column) = MainForm.grdTable1.Item(11, row).Value
                    End If
                Else
                    values(column) = MainForm.grdTable1.Item(column, row).Value
                End If
            Next
            ' Column 11 goes in the fifth place, which restores the input's field order. WriteLine
            ' separates the fields with commas and puts strings in quotes.
            WriteLine(1, values(0), values(1), values(2), values(3), values(11), values(4), values(5), values(6), values(7), values(8), values(9), values(10))
        Next
        FileClose(1)
        Exit Sub
WriteError:
        MsgBox("Problem with output file writing. Did you open the file with entries?")

    End Sub
    ''' <summary>
    ''' Same row loop as SaveOutputFile, but the file name has no category part. Here an empty
    ''' column 11 becomes "No file" in the fifth field.
    ''' </summary>
    Sub SaveAddFile()
        On Error GoTo WriteError
        mStrAppPath = My.Application.Info.DirectoryPath & "\"
        FileOpen(1, MainForm.lblDirectory.Text + "/" + Mid(MainForm.lblFilename.Text, 1, InStr(1, MainForm.lblFilename.Text, ".") - 1) + "_ItemsAdded.csv", OpenMode.Output)
        Dim row, column As Short
        Dim values(11) As Object
        For row = 0 To (MainForm.grdTable1.RowCount - 2)
            For column = 0 To (MainForm.grdTable1.ColumnCount - 1)
                If column = 11 Then
                    If MainForm.grdTable1.Item(11, row).Value = "" Then
                        values(11) = "No file"
                    Else
                        values(11) = MainForm.grdTable1.Item(11, row).Value
                    End If
                Else
                    values(column) = MainForm.grdTable1.Item(column, row).Value
                End If
            Next
            ' Column 11, or "No file", goes fifth, matching the field order that
            ' OpenInputFileAgain reads.
            WriteLine(1, values(0), values(1), values(2), values(3), values(11), values(4), values(5), values(6), values(7), values(8), values(9), values(10))
        Next
        FileClose(1)
        Exit Sub
WriteError:
        MsgBox("Problem with ADD file writing.")

    End Sub
    ''' <summary>
    ''' Works like SaveAddFile but writes the base name plus _ItemsDeleted.csv, for example
    ''' entries_ItemsDeleted.csv.
    ''' </summary>
    Sub SaveDeleteFile()
        On Error GoTo WriteError
        mStrAppPath = My.Application.Info.DirectoryPath & "\"
        FileOpen(1, MainForm.lblDirectory.Text + "/" + Mid(MainForm.lblFilename.Text, 1, InStr(1, MainForm.lblFilename.Text, ".") - 1) + "_ItemsDeleted.csv", OpenMode.Output)
        Dim row, column As Short
        Dim values(11) As Object
        For row = 0 To (MainForm.grdTable1.RowCount - 2)
            For column = 0 To (MainForm.grdTable1.ColumnCount - 1)
                If column = 11 Then
                    If MainForm.grdTable1.Item(11, row).Value = "" Then
                        values(11) = "No file"
                    Else
                        values(11) = MainForm.grdTable1.Item(11, row).Value
                    End If
                Else
                    values(column) = MainForm.grdTable1.Item(column, row).Value
                End If
            Next
            WriteLine(1, values(0), values(1), values(2), values(3), values(11), values(4), values(5), values(6), values(7), values(8), values(9), values(10))
        Next
        FileClose(1)
        Exit Sub
WriteError:
        MsgBox("Problem with DELETE file writing.")

    End Sub
    ''' <summary>
    ''' Works like SaveAddFile, but the file name carries the category, for example
    ''' entries_awards_Color.csv.
    ''' </summary>
    Sub SaveAwardFile()
        On Error GoTo WriteError

        FileOpen(1, MainForm.lblDirectory.Text + "/" + Mid(MainForm.lblFilename.Text, 1, InStr(1, MainForm.lblFilename.Text, ".") - 1) + "_awards_" + MainForm.cmbCategories.Text + ".csv", OpenMode.Output)
        Dim row, column As Short
        Dim values(11) As Object
        For row = 0 To (MainForm.grdTable1.RowCount - 2)
            For column = 0 To (MainForm.grdTable1.ColumnCount - 1)
                If column = 11 Then
                    If MainForm.grdTable1.Item(11, row).Value = "" Then
                        values(11) = "No file"
                    Else
                        values(11) = MainForm.grdTable1.Item(11, row).Value
                    End If
                Else
                    values(column) = MainForm.grdTable1.Item(column, row).Value
                End If
            Next
            WriteLine(1, values(0), values(1), values(2), values(3), values(11), values(4), values(5), values(6), values(7), values(8), values(9), values(10))
        Next
        FileClose(1)
        Exit Sub
WriteError:
        MsgBox("Problem with AWARDS file writing.")

    End Sub

End Module
