<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebBrowser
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.edURL = New System.Windows.Forms.TextBox()
        Me.rbRoadMap = New System.Windows.Forms.RadioButton()
        Me.rbHybird = New System.Windows.Forms.RadioButton()
        Me.scrllbar1 = New System.Windows.Forms.HScrollBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.wb1 = New System.Windows.Forms.WebBrowser()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.edURL, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.rbRoadMap, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.rbHybird, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.scrllbar1, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.wb1, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(884, 661)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Location = New System.Drawing.Point(831, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 31)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Go"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'edURL
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.edURL, 3)
        Me.edURL.Dock = System.Windows.Forms.DockStyle.Top
        Me.edURL.Location = New System.Drawing.Point(3, 3)
        Me.edURL.Name = "edURL"
        Me.edURL.Size = New System.Drawing.Size(822, 29)
        Me.edURL.TabIndex = 1
        '
        'rbRoadMap
        '
        Me.rbRoadMap.AutoSize = True
        Me.rbRoadMap.Checked = True
        Me.rbRoadMap.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRoadMap.Location = New System.Drawing.Point(3, 61)
        Me.rbRoadMap.Name = "rbRoadMap"
        Me.rbRoadMap.Size = New System.Drawing.Size(105, 25)
        Me.rbRoadMap.TabIndex = 2
        Me.rbRoadMap.TabStop = True
        Me.rbRoadMap.Text = "Road Map"
        Me.rbRoadMap.UseVisualStyleBackColor = True
        '
        'rbHybird
        '
        Me.rbHybird.AutoSize = True
        Me.rbHybird.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHybird.Location = New System.Drawing.Point(114, 61)
        Me.rbHybird.Name = "rbHybird"
        Me.rbHybird.Size = New System.Drawing.Size(80, 25)
        Me.rbHybird.TabIndex = 3
        Me.rbHybird.Text = "HyBird"
        Me.rbHybird.UseVisualStyleBackColor = True
        '
        'scrllbar1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.scrllbar1, 2)
        Me.scrllbar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.scrllbar1.LargeChange = 1
        Me.scrllbar1.Location = New System.Drawing.Point(198, 59)
        Me.scrllbar1.Margin = New System.Windows.Forms.Padding(1)
        Me.scrllbar1.Maximum = 21
        Me.scrllbar1.Name = "scrllbar1"
        Me.scrllbar1.Size = New System.Drawing.Size(685, 28)
        Me.scrllbar1.TabIndex = 4
        Me.scrllbar1.Value = 16
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(41, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 21)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Display Mode"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(200, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 21)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Zoom Level"
        '
        'wb1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.wb1, 4)
        Me.wb1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb1.Location = New System.Drawing.Point(3, 92)
        Me.wb1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb1.Name = "wb1"
        Me.wb1.Size = New System.Drawing.Size(878, 566)
        Me.wb1.TabIndex = 7
        '
        'frmWebBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 661)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmWebBrowser"
        Me.Text = "Web Browser"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Button1 As Button
    Friend WithEvents edURL As TextBox
    Friend WithEvents rbRoadMap As RadioButton
    Friend WithEvents rbHybird As RadioButton
    Friend WithEvents scrllbar1 As HScrollBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents wb1 As WebBrowser
End Class
