' Drives the program's own forms from a console run: a timer answers every modal dialog (message
' boxes, the scan dialog, the input box) from queues, and records the messages shown.
Module Harness
    ''' <summary>
    ''' Check adds to Passed or Failed, and Main turns a nonzero Failed into exit code 1.
    ''' </summary>
    Public Passed, Failed As Integer
    ''' <summary>
    ''' Answers for the scan dialog, taken one per dialog; when the queue is empty the ticker
    ''' presses Cancel, which ends any loop that keeps asking.
    ''' </summary>
    Public Scans As New Queue(Of String)
    ''' <summary>
    ''' Button captions to press on the next other modal dialog, with "&amp;" ignored. A queued
    ''' answer is used up even when no button matches it; the ticker then tries OK, then No, then
    ''' closes the form.
    ''' </summary>
    Public Answers As New Queue(Of String)
    ''' <summary>
    ''' Text typed into the first text box of the next answered dialog that has one, such as the
    ''' input box.
    ''' </summary>
    Public InputAnswers As New Queue(Of String)
    ''' <summary>
    ''' Text gathered from each answered dialog; Run clears it before each test and Saw searches it.
    ''' </summary>
    Public Messages As New List(Of String)
    Public Dir As String
    ''' <summary>
    ''' A modal dialog blocks the code that opened it, so this timer, which ticks inside the
    ''' dialog's own message loop, is what answers it.
    ''' </summary>
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Function M() As MainForm
        Return Judging.My.MyProject.Forms.MainForm
    End Function

    Public Function F() As Judging.My.MyProject.MyForms
        Return Judging.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' On failure, prints the dialog texts seen and the first twelve cells of every grid row, so
    ''' the grid's state at that moment shows in the output.
    ''' </summary>
    Public Sub Check(ByVal name As String, ByVal ok As Boolean)
        If ok Then
            Passed += 1
        Else
            Failed += 1
            Console.WriteLine("FAIL " & name & " (saw: " & String.Join(" | ", Messages).Trim() & ")")
            For r As Integer = 0 To M.grdTable1.RowCount - 1
                Dim cells As New List(Of String)
                For c As Integer = 0 To 11
                    cells.Add(Cell(c, r))
                Next
                Console.WriteLine("   " & String.Join(",", cells))
            Next
        End If
    End Sub

    ''' <summary>
    ''' An exception from body counts as one failure named with its text, so the remaining tests
    ''' still run.
    ''' </summary>
    Public Sub Run(ByVal name As String, ByVal body As Action)
        Messages.Clear()
        Try
            body()
        Catch ex As Exception
            Check(name & ": " & ex.ToString(), False)
        End Try
    End Sub

    Public Function Saw(ByVal text As String) As Boolean
        Return Messages.Exists(Function(s) s.Contains(text))
    End Function

    ''' <summary>Opens a competition file through menu Open and the file dialog.</summary>
    Public Sub OpenCompetition(ByVal ParamArray lines() As String)
        ' Writes the file, selects it in the open dialog and queues "Open" so the ticker accepts
        ' the dialog that the menu item shows.
        File.WriteAllLines(Path.Combine(Dir, "entries.csv"), lines)
        M.CommonDialog1Open.FileName = Path.Combine(Dir, "entries.csv")
        Answers.Enqueue("Open")
        M.smnOpen.PerformClick()
    End Sub

    ''' <summary>Types the judges' digits one by one into txtInputDemo.</summary>
    Public Sub Vote(ByVal digits As String)
        ' Sets growing prefixes ("789" gives "7", "78", "789"), so each TextChanged sees exactly
        ' one more digit, as with typing.
        For i As Integer = 1 To digits.Length
            M.txtInputDemo.Text = digits.Substring(0, i)
        Next
    End Sub

    Public Function Cell(ByVal col As Integer, ByVal row As Integer) As String
        Return Convert.ToString(M.grdTable1.Item(col, row).Value)
    End Function

    ''' <summary>
    ''' Returns the index of the first row whose number column reads as number, or -1 if there is
    ''' none; Val reads "002" as 2.
    ''' </summary>
    Public Function RowOf(ByVal number As Integer) As Integer
        For i As Integer = 0 To M.grdTable1.RowCount - 1
            If Val(Cell(0, i)) = number Then Return i
        Next
        Return -1
    End Function

    Public Sub StartTicker()
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        ' Stopped while handling, so a click that opens another modal dialog is not handled by a
        ' second, nested tick; restarted at the end.
        Ticker.Stop()
        ' Copied to a list first, because clicking a button closes a form and changes OpenForms.
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not frm.Visible Or Not frm.Modal Then Continue For
            If TypeOf frm Is frmScan Then
                Dim s As String = If(Scans.Count > 0, Scans.Dequeue(), "Cancel")
                If s = "Cancel" Then
                    F.frmScan.cmdCancel.PerformClick()
                Else
                    F.frmScan.txtScan.Text = s
                    F.frmScan.cmdOK.PerformClick()
                End If
            Else
                Dim text As String = ""
                ' The dialog's type is not known here, so every private string field on it is read
                ' and joined to capture its message.
                For Each fld In frm.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                    If fld.FieldType Is GetType(String) Then text &= fld.GetValue(frm) & " "
                Next
                Dim box As TextBox = Find(Of TextBox)(frm).FirstOrDefault()
                ' Fills the box only when the dialog has one and an answer is queued.
                If box IsNot Nothing And InputAnswers.Count > 0 Then box.Text = InputAnswers.Dequeue()
                Messages.Add(text)
                Dim buttons = Find(Of Button)(frm)
                Dim want As String = If(Answers.Count > 0, Answers.Dequeue(), "")
                Dim pick = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = want)
                ' Fallback order when the wanted caption is absent: OK first, then No, and with
                ' neither the form is simply closed.
                If pick Is Nothing Then pick = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK")
                If pick Is Nothing Then pick = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "No")
                If pick IsNot Nothing Then pick.PerformClick() Else frm.Close()
            End If
            ' Only one dialog is answered per tick; any other is handled on a later tick.
            Exit For
        Next
        Ticker.Start()
    End Sub

    ''' <summary>
    ''' Depth-first search through nested containers, so buttons inside panels are found; parent
    ''' itself is never included.
    ''' </summary>
    Private Function Find(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(CType(c, T))
            found.AddRange(Find(Of T)(c))
        Next
        Return found
    End Function
End Module
