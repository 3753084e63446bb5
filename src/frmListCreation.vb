' Lets the user walk drives and folders, then writes one comma-separated record for each file
' listed in the current folder. Choosing a drive fills both lists from that drive's root.
' Double-clicking a folder or ".." moves into it and refills the file list using the filter.
' txtPath holds the current folder, and the directory list, the file list and the output paths all
' build on it. The create-and-open button writes the list, passes the saved file's name and folder
' to MainForm, and reopens the file for input before closing this form.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.IO

Public Class frmListCreation

    Private Sub FillDrives()
        ' fill the combo box with a list of drives 
        Dim drvs() As String = Directory.GetLogicalDrives()

        ' remove existing entries 
        cmbDrives.Items.Clear()

        ' add the drives to the combo box 
        cmbDrives.Items.AddRange(drvs)

    End Sub

    Private Sub FillDirectories(ByVal root As Boolean)

        ' fill the list box with the directories of 
        ' the selected drive OR the selected directory 
        Dim dirs() As DirectoryInfo      ' list of sub-directory  
        Dim fullpath As String          ' full path of currently selected item 

        ' if the root drive has been indicated, use that drive, otherwise use the  
        ' selected item in the list box 
        If root = True Then
            ' With root set, the path is the drive text itself, such as "C:\".
            fullpath = cmbDrives.Text
        Else
            ' Example: "C:\Photos\Club" combined with ".." gives "C:\Photos\Club\..", which
            ' GetFullPath below turns into "C:\Photos".
            fullpath = Path.Combine(txtPath.Text, lstDirectories.Text)

            ' resolve relative path of the ".." entry 
            fullpath = Path.GetFullPath(fullpath)
        End If

        ' retrieve information from the current folder 
        ' the DirectoryInfo object provides methods for parsing subfolders and files 
        Try
            ' get directory information 
            Dim dir As New DirectoryInfo(fullpath)
            dirs = dir.GetDirectories()

            ' update the display to reflect the currently selected directory 
            txtPath.Text = fullpath

            'Set default save path for file
            Me.txtSavePath.Text = fullpath


        Catch
            ' If the folder cannot be read, txtPath, the save path and both lists keep their
            ' previous contents.
            Return
        End Try

        ' remove the existing contents of the listbox 
        lstDirectories.Items.Clear()

        ' the ".." entry only appears if you are not at the root folder 
        If Path.GetPathRoot(fullpath) <> fullpath Then
            ' GetPathRoot("C:\") is "C:\", so the root gets no ".." entry, while "C:\Photos"
            ' differs from its root and does get one.
            lstDirectories.Items.Add("..")
        End If

        ' refill the listbox with the names of the 
        ' subdirectories of the selected item 
        lstDirectories.Items.AddRange(dirs)

    End Sub

    Private Sub FillFiles()

        ' fill the list box with files that match the entered 
        ' filter expression 
        Dim files() As FileInfo     ' list of files 
        ' Reads txtPath, so it depends on FillDirectories having already moved there.
        Dim dir As New DirectoryInfo(txtPath.Text)

        ' get the files in the directory according to the entered 
        ' filter expression 
        Try
            files = dir.GetFiles(txtFileFilter.Text)
        Catch
            ' An invalid filter lists no files.
            files = New FileInfo() {}
        End Try

        ' remove the existing contents of the listbox 
        lstFiles.Items.Clear()

        ' refill the listbox with the file names 
        lstFiles.Items.AddRange(files)

    End Sub

    Private Sub frmListCreation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillDrives()
    End Sub



    Private Sub cmbDrives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDrives.SelectedIndexChanged
        ' update the Directories list's root information 
        FillDirectories(True)
        FillFiles()
    End Sub

    Private Sub lstDirectories_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDirectories.DoubleClick
        ' Before a drive is chosen there is no folder to move from.
        If txtPath.Text = "" Then Exit Sub
        ' fill the controls to reflect the selected folder 
        FillDirectories(False)
        FillFiles()
    End Sub


    Private Sub cmdCreateFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateFile.Click

        MakeFile()


    End Sub

    Private Function MakeFile() As Boolean
        Dim RandClass As New UniqueRandomString
        Dim FirstKey As String
        Dim RandomKey As String = ""
        Dim dest As String


        Dim fileName As String = ""

        dim i as Short
        Dim title As String = ""
        Dim author As String = ""

        ' File name entries
        dim dashPos, byPos, dashByPos, underbarPos as short
        Dim FilePath As String

        On Error GoTo errorTrap

        ' Example - c:\test
        FilePath = txtPath.Text & "/"
        'set the destination for the file to the user query
        dest = txtSavePath.Text & "/" & txtFileName.Text
        ' Collapses a doubled backslash typed into the path.
        dest = dest.Replace("\\", "\")

        ' Checked before FileOpen, so no empty list file is written.
        if lstFiles.Items.Count = 0 then
            MsgBox ("No files of a given type are in this directory! No file was created.")
            Exit Function
        End If
        

        ' Open output file
        FileOpen(1, dest, OpenMode.Output)

        'Traverse the listbox and add entries to file as necessarry
        For i = 0 To Me.lstFiles.Items.Count - 1

            ' Selecting item i in this single-selection list makes it the SelectedItem read on the
            ' next line.
            lstFiles.SetSelected(i, True) 'select the value
            fileName = CType(lstFiles.SelectedItem, FileInfo).Name ' get the string; e.g., "Title-by-Author.jpg"
            ' Only the two exact cases are removed, so "Sunset-by-Ann.jpg" becomes
            ' "Sunset-by-Ann", while a ".Jpg" name keeps its extension.
            title = fileName.Replace(".jpg", "")  ' remove file extension
            title = title.Replace(".JPG", "")

            ' Find pointer to hyphen dash (-) separator
            dashPos = title.IndexOf("-", 0)
            ' Find pointer to " by " separator
            byPos = title.IndexOf(" by ", 0)
            ' Find pointer to -by separator
            dashByPos = title.IndexOf("-by", 0)
            ' Find pointer to underbar (_) separator
            underbarPos = title.IndexOf("_", 0)


            author = "Author not specified"

            FirstKey = RandClass.generate
            Dim j As Integer = 0
            ' Draws until a key differs from FirstKey. Setting j to 10000 ends the loop after
            ' Next, so at most 10001 draws are made, and if none differs, the last draw is used.
            For j = 0 To 10000
                RandomKey = RandClass.generate()
                If RandomKey <> FirstKey Then
                    j = 10000
                End If

            Next

            ' WriteLine separates the fields with commas and quotes the strings, giving for
            ' example 1,"Sunset-by-Ann","Author not specified",key,"C:\Photos\Sunset-by-Ann.jpg".
            WriteLine(1, i + 1, title, author, RandomKey, FilePath & fileName)
        Next

        ' Close file...
        FileClose(1)

        MakeFile = True
        Exit Function

' Reached by any run-time error after On Error, including a failed open or write.
errorTrap:
        FileClose(1)
        MsgBox("Problem with file writing. (in MakeFile)")


    End Function


    Private Sub cmdCreateAndOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateAndOpen.Click

        ' Globally set comingFromNewFile = true so that files that already exist (from before new file creation) 
        ' are NOT checked and rewritten when OpenFileAction is opened.
        comingFromNewFile = True

        If Not MakeFile() Then Exit Sub


        MainForm.lblFilename.Text = Me.txtFileName.Text
        MainForm.lblDirectory.Text = Me.txtSavePath.Text

        ' Opens file number 1, which MakeFile closed, on the same folder and name, here joined
        ' with "/".
        FileOpen(1, txtSavePath.Text + "/" + txtFileName.Text, OpenMode.Input)
        MainForm.OpenFileAction()

        MainForm.cmdSlideShow.Visible = True
        MainForm.cmdAwardShow.Visible = True

        Me.Close()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Hiding keeps this form instance and its folder, filter and list state.
        Me.Hide()
    End Sub
End Class
