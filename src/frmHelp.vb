' Shows a built-in user guide in a scrolling rich text box, with a Close button to put it away.
' The guide is one literal string assigned in the Load handler. Close only hides the form, so the
' same instance keeps its text, scroll position and any edits typed into the box until it is
' disposed. Nothing here reads program settings or files, so the rules quoted in the guide do not
' change when the code that applies them changes.
''' <summary>
''' RichTextBox1 and cmdClose come from the designer half of this class. There the box is 688 by 498
''' pixels and keeps the default word wrap, so long paragraphs fold to its width and only the
''' vertical scroll bar set there is ever needed.
''' </summary>
Public Class frmHelp

    ''' <summary>
    ''' Runs only for the cmdClose button's Click; the title bar's close box does not pass through
    ''' this handler.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Hiding keeps the form and its controls alive, so a later Show on this instance reuses
        ' them without raising Load again and without rebuilding the long string.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Load is raised once per form instance, just before the form is first shown. Because the text
    ''' is replaced wholesale here, edits from an earlier instance never carry over, but edits made
    ''' in this instance last while it is only hidden.
    ''' </summary>
    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Paragraphs are joined by two vbCrLf to leave a blank line between them, while the Setup
        ' menu items use one so they stay on consecutive lines. Plain Text is assigned, so the box
        ' shows no rich formatting. The guide states fixed rules in literal form, for example
        ' scores 1 to 9, 0 as an abstention replaced by the others' average rounded up, and
        ' YourFile.csv giving YourFile-judged-Portrait.csv, or YourFile-judged-all.csv with no
        ' category; any change to those rules needs a matching edit in this string.
        RichTextBox1.Text = _
"This software simplifies evaluation of entries by panel of judges. It can be applied in different competitive situation when individuals or teams submit their entries (photographs, paintings, sculptures, poetry, technical designs, business proposals, various skills like singing or dancing performance, etc.) and panel of judges is submitting their votes for individual entries at the same time. All judges have to cast their vote before the next item is presented. Program was written for judging of entries in the photographic club and its performance will be explained here using photographs as example items." & vbCrLf & vbCrLf & _
"Entries should be supplied in the form of text file where each line contains the following data fields separated by commas (,): Entry number, Entry Title, Entry Author, Entry Category, Entry picture location (if available - this last field is not compulsory - it could be link to the location on the hard drive of the computer or URL for the Internet file). Comma must not be placed inside of any data field. To understand the input file structure, it is advised to open the supplied file ModelFile.csv. Optionally, entries can be added at the time of the judging one by one, but it slows down the judging progress." & vbCrLf & vbCrLf & _
"When you start the software it automatically opens the ModelFile.csv and populates the grid of entries. This file can be used for testing all aspects of the program and test the judging process. When you are ready to start your judging, click the File Open menu and open file with your entries. During judging this file is not modified and stays the same. Judging results are stored in the file with name generated from your input file by adding -judged-category to the name of your file (so YourFile.csv will become YourFile-judged-Portrait.csv or YourFile-judged-all.csv if you did not specify any category). " & vbCrLf & vbCrLf & _
"New version of the renamed file is saved after each round of voting, and therefore the results are not lost in the case of computer problem or power failure." & vbCrLf & vbCrLf & _
"When you open your file, you have two options - either click on the entry to be judged or click Scan button. At the click on the entry the file details are filled into the fields on the left bottom side of the form, entry name is highlighted with red background in the table grid, and picture of the entry is shown (if it is available). At this point judges can enter their score (1 to 9) either on the keyboard of the computer, or via individual keypads attached to the computer (through USB cables, or wirelessly). If a judge enters invalid symbol (character or command), program will ask for revote. You can also force revote at any time by clicking on the selected entry. Clicking on the entry which already has the scores assigned will result in a question whether you want to rejudge that entry." & vbCrLf & vbCrLf & _
"If the voting was successful, program will display the score, fill it in the table, save the file, and open the Scan form again. In this form you can either fill in the number of entry to be judged next, or scan it in if you are using bar coding for your entries. The scanned entry will be selected after pressing OK, and voting for that entry can start. If you would not fill any number or scan anything and press OK, then the unscored entry which is next in the list will be filled in and readied for judging. If you press Cancel button, nothing will be selected and program will wait for you to either click the entry in the table or click Scan button." & vbCrLf & vbCrLf & _
"When you are done with judging all entries, you can click Awards button and the awards and honorable mentions (according to your award structure) will be selected. In case of the same point value in these places you will be asked whether to give more awards for the same place or whether you want to break ties. For breaking ties, click Find ties button and then click again on the entries with a tie. The particular entry will be selected and ready for new vote - in this case, however, the original score will be kept and new vote will be added as the decimal points. The process can be repeated until all ties are resolved." & _
        vbCrLf & vbCrLf & "The Setup menu allows you to select:" & vbCrLf & _
        "In the Entries section" & vbCrLf & _
        "- number of judges" & vbCrLf & _
        "- whether you want the entry details to be visible on screen" & vbCrLf & _
        "- whether you want the individual scores to be displayed (the colored rectangles on the top of the screen only change color to show how many judges already casted their vote – and if you choose this option, after the total is calculated, individual scores are revealed. The order – left to right – signifies time order in which the votes were casted, not the seating order of individuals casting their votes.) " & vbCrLf & _
        "- whether you want the pictures available on line to be displayed (showing the on line available entries may slow down the process if there is slow Internet connection)" & vbCrLf & _
        "- possibility to delete and enter new entries to the table" & vbCrLf & _
        "- delay between slides in slide show or after each completed judging round" & vbCrLf & vbCrLf & _
        "In the Scoring section" & vbCrLf & _
        "- whether you want to delete lowest and highest score inputs to eliminate biased opinions (it makes sense only if you have three or more judges)" & vbCrLf & _
        "- whether the judge can abstain from the vote by voting 0 (for example not voting on his own entry - in this case his vote will be replaced by an average of other votes rounded up to the integer number)" & vbCrLf & vbCrLf & _
        "In the Award System section you can define your award system. Entries are self explanatory." & vbCrLf & vbCrLf & _
        "Clicking on the text Category under the table will change the option to select entries based on the Author. The text will change to Author and clicking on it again will bring back Category based selection. Clicking on the Sort button will sort the table according to the key specified on its right. Second click will sort in the opposite order (ascending/descending)." & vbCrLf & vbCrLf & _
        "If you will be judging digital pictures available either on your local hard drive or available on the internet, you can utilize couple of specific functions. Clicking Slide Show will let you preview all digital pictures, Award Show will show only pictures selected by judging process. Clicking on the picture shown on the left side of the grid (if available) will open the full screen version of that picture. If the picture is open in this way, judges can input their entries without interference with the picture. As soon as the inputs are collected, total number of points is displayed on the bottom of the screen for defined time and original screen will return. After selection of the next entry to judge, full screen picture will resume. The full screen picture projection can be disabled by un-checking Show Full Screen Picture in the Setup window."

    End Sub
End Class
