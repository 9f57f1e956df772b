''' <summary>
''' The child process of the OK and Cancel tests: frmMain's End gives exit code 0, falling through gives 3.
''' </summary>
Module Program
    Function Main(ByVal args() As String) As Integer
        Dim frm As New frmMain
        frm.Show()
        If args(0) = "other" Then
            frm.oOther.Checked = True
            frm.lstFile.SelectedItem = "French.lng"
        End If
        If args(0) = "cancel" Then frm.CmdCancel.PerformClick() Else frm.CmdOk.PerformClick()
        Return 3
    End Function
End Module
