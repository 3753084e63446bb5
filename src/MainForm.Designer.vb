Partial Class MainForm
    Inherits System.Windows.Forms.Form
    Public WithEvents cmbSort As System.Windows.Forms.ComboBox
    Public WithEvents cmdSort As System.Windows.Forms.Button
    Public WithEvents cmbCategories As System.Windows.Forms.ComboBox
    Public WithEvents chkShow As System.Windows.Forms.CheckBox
    Public WithEvents txtInput As System.Windows.Forms.TextBox
    Public WithEvents lblAuthor As System.Windows.Forms.Label
    Public WithEvents lblDemo As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblCategory As System.Windows.Forms.Label
    Public WithEvents lblSum As System.Windows.Forms.Label
    Public WithEvents txtNum As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
