Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents oGerman As System.Windows.Forms.RadioButton
    Friend WithEvents fLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents lblOben As System.Windows.Forms.Label
    Friend WithEvents picOben As System.Windows.Forms.PictureBox
    Friend WithEvents pOben As System.Windows.Forms.Panel
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents oOther As System.Windows.Forms.RadioButton
    Friend WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents lstFile As System.Windows.Forms.ListBox

End Class
