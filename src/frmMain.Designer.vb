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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pOben = New System.Windows.Forms.Panel
        Me.picOben = New System.Windows.Forms.PictureBox
        Me.lblOben = New System.Windows.Forms.Label
        Me.fLanguage = New System.Windows.Forms.GroupBox
        Me.oGerman = New System.Windows.Forms.RadioButton
        Me.oOther = New System.Windows.Forms.RadioButton
        Me.lstFile = New System.Windows.Forms.ListBox
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.CmdOk = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.pOben.SuspendLayout()
        Me.fLanguage.SuspendLayout()
        Me.SuspendLayout()
        '
        'pOben
        '
        Me.pOben.Controls.Add(Me.picOben)
        Me.pOben.Controls.Add(Me.lblOben)
        Me.pOben.Location = New System.Drawing.Point(0, 0)
        Me.pOben.Name = "pOben"
        Me.pOben.Size = New System.Drawing.Size(344, 56)
        '
        'picOben
        '
        Me.picOben.Location = New System.Drawing.Point(8, 8)
        Me.picOben.Name = "picOben"
        Me.picOben.Size = New System.Drawing.Size(40, 40)
        '
        'lblOben
        '
        Me.lblOben.Location = New System.Drawing.Point(56, 16)
        Me.lblOben.Name = "lblOben"
        Me.lblOben.Size = New System.Drawing.Size(280, 24)
        Me.lblOben.Text = "Choose a language"
        '
        'fLanguage
        '
        Me.fLanguage.Controls.Add(Me.oGerman)
        Me.fLanguage.Controls.Add(Me.oOther)
        Me.fLanguage.Controls.Add(Me.lstFile)
        Me.fLanguage.Controls.Add(Me.txtFile)
        Me.fLanguage.Location = New System.Drawing.Point(8, 64)
        Me.fLanguage.Name = "fLanguage"
        Me.fLanguage.Size = New System.Drawing.Size(328, 200)
        Me.fLanguage.Text = "Language"
        '
        'oGerman
        '
        Me.oGerman.Checked = True
        Me.oGerman.Location = New System.Drawing.Point(16, 20)
        Me.oGerman.Name = "oGerman"
        Me.oGerman.Size = New System.Drawing.Size(296, 24)
        Me.oGerman.Text = "German"
        '
        'oOther
        '
        Me.oOther.Location = New System.Drawing.Point(16, 44)
        Me.oOther.Name = "oOther"
        Me.oOther.Size = New System.Drawing.Size(296, 24)
        Me.oOther.Text = "Other language file:"
        '
        'lstFile
        '
        Me.lstFile.Enabled = False
        Me.lstFile.Location = New System.Drawing.Point(32, 72)
        Me.lstFile.Name = "lstFile"
        Me.lstFile.Size = New System.Drawing.Size(280, 82)
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(32, 164)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(280, 20)
        '
        'CmdOk
        '
        Me.CmdOk.Location = New System.Drawing.Point(168, 272)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(80, 24)
        Me.CmdOk.Text = "OK"
        '
        'CmdCancel
        '
        Me.CmdCancel.Location = New System.Drawing.Point(256, 272)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(80, 24)
        Me.CmdCancel.Text = "Cancel"
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(344, 304)
        Me.Controls.Add(Me.pOben)
        Me.Controls.Add(Me.fLanguage)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.CmdCancel)
        Me.Name = "frmMain"
        Me.Text = "Language"
        Me.pOben.ResumeLayout(False)
        Me.fLanguage.ResumeLayout(False)
        Me.fLanguage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
