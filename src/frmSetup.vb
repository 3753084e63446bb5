' Keeps the scoring settings, the setup form's controls and Setup.csv in the application folder in
' step with one another. When the form loads, the file is read into both the settings and the
' controls. If reading fails, the settings are rebuilt from whatever the controls hold at that
' point, and the result is then applied to the main form through ModifyDesktop. Saving copies the
' controls into the FileHandling settings, rewrites the file and updates the main form the same
' way. The write order in SaveSetupFile and the read order in SetupFileOpen together are the file
' format, so a new setting must be added at the same position in both.
Option Strict Off
Option Explicit On
Public Class frmSetup

	''' <summary>
	''' Hides rather than closes, so the form instance and any unsaved edits in its controls remain
	''' for the next show, while no setting or file is changed.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Hide()
	End Sub

	''' <summary>
	''' Copies each control into its FileHandling setting, saves the file, then repeats
	''' ModifyDesktop's main-form updates inline before hiding the form.
	''' </summary>
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
		'Check Radio Buttons for configuration
		If RadioButton1.Checked = True Then
			FileHandling.NumofJudges = 1
			FileHandling.DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If RadioButton2.Checked = True Then
			FileHandling.NumofJudges = 2
			FileHandling.DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If RadioButton3.Checked = True Then
			FileHandling.NumofJudges = 3
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton4.Checked = True Then
			FileHandling.NumofJudges = 4
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton5.Checked = True Then
			FileHandling.NumofJudges = 5
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton6.Checked = True Then
			FileHandling.NumofJudges = 6
			chkDeleteExtremes.Enabled = True
		End If

		'Get the check boxes
		If chkShowPicName.Checked = True Then
			FileHandling.ShowPicName = True
		Else
			FileHandling.ShowPicName = False
		End If

        If chkAbstain.Checked = True Then
            FileHandling.AbstainBy0Vote = True
        Else
            FileHandling.AbstainBy0Vote = False
        End If

		' Each award button is stored as its own flag; because checking one radio button in a
		' group unchecks the others, at most one of AHM, FSHM, FSTHM and HMO ends True.
		If rbAHM.Checked = True Then
			FileHandling.AHM = True
		Else
			FileHandling.AHM = False
		End If

		If rbFSHM.Checked = True Then
			FileHandling.FSHM = True
		Else
			FileHandling.FSHM = False
		End If

		If rbFSTHM.Checked = True Then
			FileHandling.FSTHM = True
		Else
			FileHandling.FSTHM = False
		End If

		If rbHMO.Checked = True Then
			FileHandling.HMO = True
		Else
			FileHandling.HMO = False
		End If

		If chkDeleteExtremes.Checked = True Then
			FileHandling.DeleteHighAndLow = True
		Else
			FileHandling.DeleteHighAndLow = False
        End If

		If chkDisplayScores.Checked = True Then
			FileHandling.DisplayScores = True
		Else
			FileHandling.DisplayScores = False
		End If

		If chkEnableAdd.Checked = True Then
			FileHandling.EnableAdd = True
		Else
			FileHandling.EnableAdd = False
		End If

		If chkShowAll.Checked = True Then
			FileHandling.ShowAll = True
		Else
			FileHandling.ShowAll = False
		End If

		If chkShowFullScreen.Checked = True Then
			FileHandling.FullScreen = True
		Else
			FileHandling.FullScreen = False
        End If

        If chkShowIndicators.Checked = True Then
            FileHandling.ShowIndicators = True
        Else
            FileHandling.ShowIndicators = False
        End If

        If chkShowOnline.Checked = True Then
            FileHandling.ShowOnLine = True
        Else
            FileHandling.ShowOnLine = False
        End If

		' Val reads only the leading number and ignores the rest, so "12.5%" gives 12.5 and text
		' without leading digits gives 0; no range is enforced here.
		FileHandling.PercentageAwards = CSng(Val(txtPercentAward.Text))

		FileHandling.PercentageHM = CSng(Val(txtPercentHM.Text))

		FileHandling.ShowTime = CSng(Val(txtShowTime.Text))

		' The file is written before the main form is refreshed; a write failure only shows a
		' message and returns, so the new settings are still applied and the form still hides.
		SaveSetupFile()

		'Take care of changes on setup so will take effect immediately
		Call MainForm.NumofJudgesChange()
		' Same updates as ModifyDesktop, but reading the FileHandling values just set above.
		If FileHandling.EnableAdd = True Then
			MainForm.cmdDelete.Visible = True
			MainForm.cmdAdd.Visible = True
		Else
			MainForm.cmdDelete.Visible = False
			MainForm.cmdAdd.Visible = False
		End If
		If FileHandling.ShowAll = False Then
			MainForm.chkShow.CheckState = System.Windows.Forms.CheckState.Unchecked
		Else
			MainForm.chkShow.CheckState = System.Windows.Forms.CheckState.Checked
		End If
		If FileHandling.ShowPicName = False Then
			MainForm.Label3.Visible = False
			MainForm.lblPicName.Visible = False
		Else
			MainForm.Label3.Visible = True
			MainForm.lblPicName.Visible = True
		End If
		Me.Hide()
	End Sub

	''' <summary>
	''' Rewrites Setup.csv from the controls rather than from the settings, one value per line, in
	''' the exact order SetupFileOpen reads them back. OpenMode.Output empties any existing file
	''' first, and any error jumps to FileErr, which only shows a message.
	''' </summary>
	Public Sub SaveSetupFile()
		On Error GoTo FileErr

		'Setup the path
		mStrAppPath = My.Application.Info.DirectoryPath & "\"

		FileOpen(1, mStrAppPath & "Setup.csv", OpenMode.Output)

		'Get the radio buttons
		If RadioButton1.Checked = True Then
			' The reader expects exactly one judge line first, so one of the six buttons must be
			' checked when this runs; with none checked every later value would be read one line
			' early.
			WriteLine(1, 1)
		End If
		If RadioButton2.Checked = True Then
			WriteLine(1, 2)
		End If
		If RadioButton3.Checked = True Then
			WriteLine(1, 3)
		End If
		If RadioButton4.Checked = True Then
			WriteLine(1, 4)
		End If
		If RadioButton5.Checked = True Then
			WriteLine(1, 5)
		End If
		If RadioButton6.Checked = True Then
			WriteLine(1, 6)
		End If

		'Now get the checkboxes
		If chkShowPicName.Checked = True Then
            ' Flags are written as 1 or 0, and the reader treats only a value of exactly 1 as on.
            WriteLine(1, 1)
		Else
			WriteLine(1, 0)
        End If

        If chkAbstain.Checked = True Then
            WriteLine(1, 1)
        Else
            WriteLine(1, 0)
        End If

		If rbAHM.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If rbFSHM.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If rbFSTHM.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If rbHMO.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If chkDeleteExtremes.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If chkDisplayScores.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If chkEnableAdd.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If chkShowAll.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		If chkShowFullScreen.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

        If chkShowIndicators.Checked = True Then
            WriteLine(1, 1)
        Else
            WriteLine(1, 0)
        End If

		If chkShowOnline.Checked = True Then
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If


		'Get the values from text boxes
		WriteLine(1, Val(txtPercentAward.Text))
		' Val returns a Double, so a box holding "25 %" is stored as 25 and an empty box as 0.
		WriteLine(1, Val(txtPercentHM.Text))
		WriteLine(1, Val(txtShowTime.Text))

		'Get the registration status
		If Registered = True Then
			' Registered comes from the setting, not from a control, so its value passes through
			' the file unchanged.
			WriteLine(1, 1)
		Else
			WriteLine(1, 0)
		End If

		FileClose(1)
		Exit Sub

FileErr: 
		MsgBox("Problem with setup file writing. Did you open the file with entries?")

	End Sub

	''' <summary>
	''' Reads Setup.csv one line per setting in SaveSetupFile's order, setting each value and its
	''' control together, then applies the result to the main form.
	''' </summary>
	Public Sub SetupFileOpen()
		Dim TempString As String
		Dim DoubleTemp As Double

		'Setup the path
		mStrAppPath = My.Application.Info.DirectoryPath & "\"

		On Error GoTo FileErr
		' Opening for input fails when the file is missing, and LineInput fails past the last
		' line, so a short file also lands in FileErr after the lines already read have updated
		' their controls.
		FileOpen(1, mStrAppPath & "Setup.csv", OpenMode.Input)

		TempString = LineInput(1)
		NumofJudges = Val(TempString)
		' All six buttons are cleared first, so a judge count outside 1 to 6, or a non-numeric
		' line that Val reads as 0, leaves no button checked while NumofJudges keeps that value.
		Call UncheckRB()
		If NumofJudges = 1 Then
			RadioButton1.Checked = True
			DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If NumofJudges = 2 Then
			RadioButton2.Checked = True
			DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If NumofJudges = 3 Then
			RadioButton3.Checked = True
			chkDeleteExtremes.Enabled = True
		End If
		If NumofJudges = 4 Then
			RadioButton4.Checked = True
			chkDeleteExtremes.Enabled = True
		End If
		If NumofJudges = 5 Then
			RadioButton5.Checked = True
			chkDeleteExtremes.Enabled = True
		End If
		If NumofJudges = 6 Then
			RadioButton6.Checked = True
			chkDeleteExtremes.Enabled = True
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		' Only exactly 1 counts as on: "1" gives True, while "0", a blank line or "yes" (which Val
		' reads as 0) give False.
		If DoubleTemp = 1 Then
			chkShowPicName.Checked = True
			ShowPicName = True
		Else
			chkShowPicName.Checked = False
			ShowPicName = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			chkAbstain.Checked = True
			AbstainBy0Vote = True
		Else
			chkAbstain.Checked = False
			AbstainBy0Vote = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			' Checking one award button unchecks its siblings, so among these four lines the last
			' one holding 1 decides which button ends up checked.
			rbAHM.Checked = True
			AHM = True
		Else
			rbAHM.Checked = False
			AHM = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			rbFSHM.Checked = True
			FSHM = True
		Else
			rbFSHM.Checked = False
			FSHM = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			rbFSTHM.Checked = True
			FSTHM = True
		Else
			rbFSTHM.Checked = False
			FSTHM = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			rbHMO.Checked = True
			HMO = True
		Else
			rbHMO.Checked = False
			HMO = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			chkDeleteExtremes.Checked = True
			DeleteHighAndLow = True
		Else
			chkDeleteExtremes.Checked = False
			DeleteHighAndLow = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			chkDisplayScores.Checked = True
			DisplayScores = True
		Else
			chkDisplayScores.Checked = False
			DisplayScores = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			chkEnableAdd.Checked = True
			EnableAdd = True
		Else
			chkEnableAdd.Checked = False
			EnableAdd = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			chkShowAll.Checked = True
			ShowAll = True
		Else
			chkShowAll.Checked = False
			ShowAll = False
		End If

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			chkShowFullScreen.Checked = True
			FullScreen = True
		Else
			chkShowFullScreen.Checked = False
			FullScreen = False
		End If

        TempString = LineInput(1)
        DoubleTemp = Val(TempString)
        If DoubleTemp = 1 Then
            chkShowIndicators.Checked = True
            ShowIndicators = True
        Else
            chkShowIndicators.Checked = False
            ShowIndicators = False
        End If

        TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			chkShowOnline.Checked = True
			ShowOnLine = True
		Else
			chkShowOnline.Checked = False
			ShowOnLine = False
		End If

		TempString = LineInput(1)

		PercentageAwards = CSng(Val(TempString))

		' Str puts a leading space before a non-negative number, so 10 shows as " 10"; Val skips
		' that space on the next save.
		txtPercentAward.Text = Str(Val(TempString))

		TempString = LineInput(1)

		PercentageHM = CSng(Val(TempString))

		txtPercentHM.Text = Str(Val(TempString))

		TempString = LineInput(1)
		ShowTime = CSng(Val(TempString))

		txtShowTime.Text = Str(Val(TempString))

		TempString = LineInput(1)
		DoubleTemp = Val(TempString)
		If DoubleTemp = 1 Then
			Registered = True
		Else
			Registered = False
		End If

		FileClose(1)
		' ModifyDesktop runs after the file is closed here, and the error path calls it as well,
		' so the main form is refreshed whether or not the read succeeded.
		Call ModifyDesktop()

		Exit Sub

' Any read error ends up here, possibly after some lines were already loaded into controls; every
' setting is then rebuilt from the controls as they stand, which still hold their designer
' defaults for lines not yet read.
FileErr: 
		'The file is missing
		FileClose(1)

		MsgBox("Problem with configuration file opening. The Setup file is probably missing. Default values will be loaded. Click Setup, modify the settings and Save the file.")
		If RadioButton1.Checked = True Then
			NumofJudges = 1
			DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If RadioButton2.Checked = True Then
			NumofJudges = 2
			DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If RadioButton3.Checked = True Then
			NumofJudges = 3
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton4.Checked = True Then
			NumofJudges = 4
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton5.Checked = True Then
			NumofJudges = 5
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton6.Checked = True Then
			NumofJudges = 6
			chkDeleteExtremes.Enabled = True
		End If

		'Get the check boxes
		If chkShowPicName.Checked = True Then
			ShowPicName = True
		Else
			ShowPicName = False
        End If

        If chkAbstain.Checked = True Then
            AbstainBy0Vote = True
        Else
            AbstainBy0Vote = False
        End If


        If rbAHM.Checked = True Then
			AHM = True
		Else
			AHM = False
		End If

		If rbFSHM.Checked = True Then
			FSHM = True
		Else
			FSHM = False
		End If

		If rbFSTHM.Checked = True Then
			FSTHM = True
		Else
			FSTHM = False
		End If

		If rbHMO.Checked = True Then
			HMO = True
		Else
			HMO = False
		End If

		If chkDeleteExtremes.Checked = True Then
			DeleteHighAndLow = True
		Else
			DeleteHighAndLow = False
		End If

		If chkDisplayScores.Checked = True Then
			DisplayScores = True
		Else
			DisplayScores = False
		End If

		If chkEnableAdd.Checked = True Then
			EnableAdd = True
		Else
			EnableAdd = False
		End If

		If chkShowAll.Checked = True Then
			ShowAll = True
		Else
			ShowAll = False
		End If

		If chkShowFullScreen.Checked = True Then
			FullScreen = True
		Else
			FullScreen = False
        End If

        If chkShowIndicators.Checked = True Then
            ShowIndicators = True
        Else
            ShowIndicators = False
        End If

        If chkShowOnline.Checked = True Then
            ShowOnLine = True
        Else
            ShowOnLine = False
		End If

		PercentageAwards = CSng(Val(txtPercentAward.Text))

		PercentageHM = CSng(Val(txtPercentHM.Text))

		ShowTime = CSng(Val(txtShowTime.Text))

		' Registered has no control to fall back on, so a failed read always clears it.
		Registered = False
		Call ModifyDesktop()

	End Sub

	''' <summary>
	''' Sets NumofJudges from whichever judge button is checked and enables chkDeleteExtremes only
	''' for 3 or more judges, clearing it and DeleteHighAndLow for 1 or 2; with no button checked
	''' nothing changes.
	''' </summary>
	Public Sub CheckRB()
		'Check Radio Buttons for configuration
		If RadioButton1.Checked = True Then
			NumofJudges = 1
			DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If RadioButton2.Checked = True Then
			NumofJudges = 2
			DeleteHighAndLow = False
			chkDeleteExtremes.Enabled = False
			chkDeleteExtremes.Checked = False
		End If
		If RadioButton3.Checked = True Then
			NumofJudges = 3
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton4.Checked = True Then
			NumofJudges = 4
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton5.Checked = True Then
			NumofJudges = 5
			chkDeleteExtremes.Enabled = True
		End If
		If RadioButton6.Checked = True Then
			NumofJudges = 6
			chkDeleteExtremes.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Leaves no judge button checked, so the caller must check one afterwards or the buttons stop
	''' reflecting NumofJudges.
	''' </summary>
	Public Sub UncheckRB()
		RadioButton1.Checked = False
		RadioButton2.Checked = False
		RadioButton3.Checked = False
		RadioButton4.Checked = False
		RadioButton5.Checked = False
		RadioButton6.Checked = False
	End Sub

	''' <summary>
	''' The file is read when the form first loads, so until then the controls hold their designer
	''' defaults.
	''' </summary>
	Private Sub frmSetup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SetupFileOpen()

	End Sub

	''' <summary>
	''' Applies only the judge count, add/delete button visibility, the show-all check and
	''' picture-name visibility to MainForm from the current settings; the other settings are left
	''' for the main form to read itself.
	''' </summary>
	Public Sub ModifyDesktop()
		'Take care of changes on setup so will take effect immediately
		Call MainForm.NumofJudgesChange()
		If EnableAdd = True Then
			MainForm.cmdDelete.Visible = True
			MainForm.cmdAdd.Visible = True
		Else
			MainForm.cmdDelete.Visible = False
			MainForm.cmdAdd.Visible = False
		End If
		If ShowAll = False Then
			MainForm.chkShow.CheckState = System.Windows.Forms.CheckState.Unchecked
		Else
			MainForm.chkShow.CheckState = System.Windows.Forms.CheckState.Checked
		End If
		If ShowPicName = False Then
			MainForm.Label3.Visible = False
			MainForm.lblPicName.Visible = False
		Else
			MainForm.Label3.Visible = True
			MainForm.lblPicName.Visible = True
		End If
	End Sub
End Class
