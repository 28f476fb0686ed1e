<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateSearch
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbLastAction = New System.Windows.Forms.RadioButton()
        Me.rbExpireDate = New System.Windows.Forms.RadioButton()
        Me.rbGrant = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpStop = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbGMRS = New System.Windows.Forms.RadioButton()
        Me.rbAmat = New System.Windows.Forms.RadioButton()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lbCounty = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbDistrict = New System.Windows.Forms.RadioButton()
        Me.rbName = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.label1, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpStart, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpStop, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cboState, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSearch, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lbCounty, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(434, 406)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'label1
        '
        Me.label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.label1, 4)
        Me.label1.Location = New System.Drawing.Point(3, 364)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(428, 42)
        Me.label1.TabIndex = 0
        Me.label1.Text = "To select multiple counties, hold down the CTRL key, then click on a county name." &
    ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 4)
        Me.GroupBox1.Controls.Add(Me.rbLastAction)
        Me.GroupBox1.Controls.Add(Me.rbExpireDate)
        Me.GroupBox1.Controls.Add(Me.rbGrant)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox1.Size = New System.Drawing.Size(428, 45)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'rbLastAction
        '
        Me.rbLastAction.AutoSize = True
        Me.rbLastAction.Location = New System.Drawing.Point(252, 16)
        Me.rbLastAction.Name = "rbLastAction"
        Me.rbLastAction.Size = New System.Drawing.Size(151, 25)
        Me.rbLastAction.TabIndex = 2
        Me.rbLastAction.Text = "Modification Date"
        Me.rbLastAction.UseVisualStyleBackColor = True
        '
        'rbExpireDate
        '
        Me.rbExpireDate.AutoSize = True
        Me.rbExpireDate.Location = New System.Drawing.Point(128, 16)
        Me.rbExpireDate.Name = "rbExpireDate"
        Me.rbExpireDate.Size = New System.Drawing.Size(106, 25)
        Me.rbExpireDate.TabIndex = 1
        Me.rbExpireDate.Text = "Expire Date"
        Me.rbExpireDate.UseVisualStyleBackColor = True
        '
        'rbGrant
        '
        Me.rbGrant.AutoSize = True
        Me.rbGrant.Checked = True
        Me.rbGrant.Location = New System.Drawing.Point(9, 16)
        Me.rbGrant.Name = "rbGrant"
        Me.rbGrant.Size = New System.Drawing.Size(96, 25)
        Me.rbGrant.TabIndex = 0
        Me.rbGrant.TabStop = True
        Me.rbGrant.Text = "New Date"
        Me.rbGrant.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Start Date"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 21)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "End Date"
        '
        'dtpStart
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.dtpStart, 3)
        Me.dtpStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpStart.Location = New System.Drawing.Point(131, 54)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(300, 29)
        Me.dtpStart.TabIndex = 4
        '
        'dtpStop
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.dtpStop, 3)
        Me.dtpStop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpStop.Location = New System.Drawing.Point(131, 89)
        Me.dtpStop.Name = "dtpStop"
        Me.dtpStop.Size = New System.Drawing.Size(300, 29)
        Me.dtpStop.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 21)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Filter by State"
        '
        'cboState
        '
        Me.cboState.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboState.FormattingEnabled = True
        Me.cboState.Location = New System.Drawing.Point(131, 132)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(76, 29)
        Me.cboState.TabIndex = 7
        '
        'GroupBox2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox2, 2)
        Me.GroupBox2.Controls.Add(Me.rbGMRS)
        Me.GroupBox2.Controls.Add(Me.rbAmat)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(211, 122)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(1)
        Me.GroupBox2.Size = New System.Drawing.Size(222, 50)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        '
        'rbGMRS
        '
        Me.rbGMRS.AutoSize = True
        Me.rbGMRS.Location = New System.Drawing.Point(106, 21)
        Me.rbGMRS.Name = "rbGMRS"
        Me.rbGMRS.Size = New System.Drawing.Size(72, 25)
        Me.rbGMRS.TabIndex = 1
        Me.rbGMRS.Text = "GMRS"
        Me.rbGMRS.UseVisualStyleBackColor = True
        '
        'rbAmat
        '
        Me.rbAmat.AutoSize = True
        Me.rbAmat.Checked = True
        Me.rbAmat.Location = New System.Drawing.Point(4, 21)
        Me.rbAmat.Name = "rbAmat"
        Me.rbAmat.Size = New System.Drawing.Size(88, 25)
        Me.rbAmat.TabIndex = 0
        Me.rbAmat.TabStop = True
        Me.rbAmat.Text = "Amatuer"
        Me.rbAmat.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancel.AutoSize = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(26, 328)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 33)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Quit"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSearch.AutoSize = True
        Me.btnSearch.Location = New System.Drawing.Point(26, 291)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 31)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'lbCounty
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbCounty, 3)
        Me.lbCounty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCounty.FormattingEnabled = True
        Me.lbCounty.ItemHeight = 21
        Me.lbCounty.Location = New System.Drawing.Point(131, 176)
        Me.lbCounty.Name = "lbCounty"
        Me.TableLayoutPanel1.SetRowSpan(Me.lbCounty, 3)
        Me.lbCounty.Size = New System.Drawing.Size(300, 185)
        Me.lbCounty.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbDistrict)
        Me.GroupBox3.Controls.Add(Me.rbName)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 176)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(122, 109)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "County/Parish"
        '
        'rbDistrict
        '
        Me.rbDistrict.AutoSize = True
        Me.rbDistrict.Location = New System.Drawing.Point(16, 74)
        Me.rbDistrict.Name = "rbDistrict"
        Me.rbDistrict.Size = New System.Drawing.Size(77, 25)
        Me.rbDistrict.TabIndex = 1
        Me.rbDistrict.Text = "District"
        Me.rbDistrict.UseVisualStyleBackColor = True
        '
        'rbName
        '
        Me.rbName.AutoSize = True
        Me.rbName.Checked = True
        Me.rbName.Location = New System.Drawing.Point(16, 33)
        Me.rbName.Name = "rbName"
        Me.rbName.Size = New System.Drawing.Size(70, 25)
        Me.rbName.TabIndex = 0
        Me.rbName.TabStop = True
        Me.rbName.Text = "Name"
        Me.rbName.UseVisualStyleBackColor = True
        '
        'frmDateSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 406)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmDateSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Date Search"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbLastAction As RadioButton
    Friend WithEvents rbExpireDate As RadioButton
    Friend WithEvents rbGrant As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dtpStart As DateTimePicker
    Friend WithEvents dtpStop As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents cboState As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents rbGMRS As RadioButton
    Friend WithEvents rbAmat As RadioButton
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnSearch As Button
    Friend WithEvents lbCounty As ListBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents rbDistrict As RadioButton
    Friend WithEvents rbName As RadioButton
End Class
