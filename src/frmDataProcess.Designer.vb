<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataProcess
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFilename = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblRecordType = New System.Windows.Forms.Label()
        Me.lblCommit = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pb1 = New System.Windows.Forms.ProgressBar()
        Me.lblRecords = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File Name:"
        '
        'lblFilename
        '
        Me.lblFilename.AutoSize = True
        Me.lblFilename.Location = New System.Drawing.Point(132, 9)
        Me.lblFilename.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Size = New System.Drawing.Size(56, 21)
        Me.lblFilename.TabIndex = 1
        Me.lblFilename.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 50)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Record Type:"
        '
        'lblRecordType
        '
        Me.lblRecordType.AutoSize = True
        Me.lblRecordType.Location = New System.Drawing.Point(132, 50)
        Me.lblRecordType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRecordType.Name = "lblRecordType"
        Me.lblRecordType.Size = New System.Drawing.Size(56, 21)
        Me.lblRecordType.TabIndex = 3
        Me.lblRecordType.Text = "Label4"
        '
        'lblCommit
        '
        Me.lblCommit.AutoSize = True
        Me.lblCommit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommit.Location = New System.Drawing.Point(417, 50)
        Me.lblCommit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCommit.Name = "lblCommit"
        Me.lblCommit.Size = New System.Drawing.Size(111, 21)
        Me.lblCommit.TabIndex = 4
        Me.lblCommit.Text = "Commit Data"
        Me.lblCommit.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(417, 82)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 21)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Number of Records:"
        '
        'pb1
        '
        Me.pb1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pb1.Location = New System.Drawing.Point(0, 127)
        Me.pb1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(680, 34)
        Me.pb1.TabIndex = 6
        '
        'lblRecords
        '
        Me.lblRecords.AutoSize = True
        Me.lblRecords.Location = New System.Drawing.Point(573, 82)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(19, 21)
        Me.lblRecords.TabIndex = 7
        Me.lblRecords.Text = "0"
        '
        'frmDataProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 161)
        Me.Controls.Add(Me.lblRecords)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblCommit)
        Me.Controls.Add(Me.lblRecordType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblFilename)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmDataProcess"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Data Processor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents lblFilename As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblRecordType As Label
    Friend WithEvents lblCommit As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents pb1 As ProgressBar
    Friend WithEvents lblRecords As Label
End Class
