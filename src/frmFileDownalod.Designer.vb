<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFileDownalod
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblURL = New System.Windows.Forms.Label()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.lblBytes = New System.Windows.Forms.Label()
        Me.pb1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'lblURL
        '
        Me.lblURL.AutoSize = True
        Me.lblURL.Location = New System.Drawing.Point(12, 12)
        Me.lblURL.Name = "lblURL"
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(12, 40)
        Me.lblFile.Name = "lblFile"
        '
        'pb1
        '
        Me.pb1.Location = New System.Drawing.Point(12, 68)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(560, 23)
        '
        'lblBytes
        '
        Me.lblBytes.AutoSize = True
        Me.lblBytes.Location = New System.Drawing.Point(12, 100)
        Me.lblBytes.Name = "lblBytes"
        '
        'frmFileDownalod
        '
        Me.ClientSize = New System.Drawing.Size(584, 130)
        Me.Controls.Add(Me.lblURL)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.lblBytes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmFileDownalod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "File Download"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblURL As Label
    Friend WithEvents lblFile As Label
    Friend WithEvents lblBytes As Label
    Friend WithEvents pb1 As ProgressBar
End Class
