' Stand-in for the three members of the VB6 compatibility library
' (Microsoft.VisualBasic.Compatibility.VB6) that Judging calls; that library is not to be had here.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>The control array that MainForm declares as txtNum; it holds no text boxes.</summary>
    Public Class TextBoxArray
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Module Support
        ''' <summary>The text of item Index of the combo box, or "" when there is no such item.</summary>
        Public Function GetItemString(ByVal cmb As System.Windows.Forms.ComboBox, ByVal Index As Integer) As String
            If Index < 0 Or Index >= cmb.Items.Count Then Return ""
            Return cmb.GetItemText(cmb.Items(Index))
        End Function

        ''' <summary>Makes the button its form's default button, so Enter clicks it.</summary>
        Public Sub SetDefault(ByVal btn As System.Windows.Forms.Button, ByVal Value As Boolean)
            If Value Then btn.FindForm().AcceptButton = btn
        End Sub
    End Module
End Namespace
