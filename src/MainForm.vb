' Declares the controls of the picture-scoring window and a set of public fields that hold the
' current picture's file, name, author and category, the sort settings and click counters. The
' form's constructor builds its controls. On disposal, the form releases its component container
' before handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents, so event handlers can attach to them through Handles clauses.
    ''' Being Public, they can also be reached from outside the form.
    ''' </summary>
    Public WithEvents smnOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents smnSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOpenSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSetup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents smnAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents smnHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents cmdScan As System.Windows.Forms.Button
    Public WithEvents cmbAuthors As System.Windows.Forms.ComboBox
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdFindties As System.Windows.Forms.Button
    Public WithEvents cmdAwards As System.Windows.Forms.Button
    Public WithEvents chkDemo As System.Windows.Forms.CheckBox
    Public WithEvents txtInputDemo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ToolTip1 and the two file dialogs are not WithEvents, so a Handles clause cannot bind to
    ''' their events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdSlideShow As System.Windows.Forms.Button
    Friend WithEvents cmdAwardShow As System.Windows.Forms.Button
    Friend WithEvents lblFullScreen As System.Windows.Forms.Label
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNum0 As System.Windows.Forms.Label
    Friend WithEvents lblNum1 As System.Windows.Forms.Label
    Friend WithEvents lblNum2 As System.Windows.Forms.Label
    Friend WithEvents lblNum3 As System.Windows.Forms.Label
    Friend WithEvents lblNum4 As System.Windows.Forms.Label
    Friend WithEvents lblNum5 As System.Windows.Forms.Label
    Friend WithEvents lblPicName As System.Windows.Forms.Label
    Friend WithEvents lblAuthor2 As System.Windows.Forms.Label
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents lblDirectory As System.Windows.Forms.Label
    Friend WithEvents MakeFileForSlideshowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The grid shows the results, and the column fields below let code refer to each column by
    ''' name instead of by index.
    ''' </summary>
    Friend WithEvents grdTable1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NumberNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Author As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents No6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkStanding As System.Windows.Forms.CheckBox
    Friend WithEvents chkFastPace As System.Windows.Forms.CheckBox
    Friend WithEvents chkDark As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDarken As System.Windows.Forms.Button

    ''' <summary>
    ''' The shared As clause makes both fields Boolean, so each starts as False.
    ''' </summary>
    Public lastentry, rejudge As Boolean
    ''' <summary>
    ''' Typed Object, so it can hold a value of any type. It starts as an empty String rather than
    ''' Nothing.
    ''' </summary>
    Public response As Object = ""

    ''' <summary>
    ''' Set to 0 explicitly. NumOfClicks below gets the same value from the Short default.
    ''' </summary>
    Public clicknum As Short = 0
    Public sortcol As Short
    Public picFile As String 'full filename with directory
    Public ResultValue As Integer 'sort order(ascending - high to low, descending - low to high)
    ''' <summary>
    ''' All three fields are String through the shared As clause, and each stays Nothing until
    ''' assigned.
    ''' </summary>
    Public picName, picAuthor, picCategory As String 'Name without full directory path
    ''' <summary>
    ''' The bound 6 gives seven slots, indices 0 to 6. Each slot is Nothing until a label is stored
    ''' in it, so reading a slot before filling it gives a null reference.
    ''' </summary>
    Public lblNum(6) As System.Windows.Forms.Label
    Public NumOfClicks As Short

    ''' <summary>
    ''' The debugger steps over code marked DebuggerNonUserCode. The controls must exist before any
    ''' other member of the form touches them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True for an explicit Dispose call and False during finalization. Managed
        ' components are released only in the first case, because during finalization they may
        ' already have been collected.
        If Disposing Then
            ' The container can be Nothing when the form holds no components that need it, so it
            ' is checked before use.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' This runs in both cases, so the base Form still releases its own resources even when the
        ' container was skipped.
        MyBase.Dispose(Disposing)
    End Sub
End Class
