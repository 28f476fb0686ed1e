<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.edGrid = New System.Windows.Forms.TextBox()
        Me.edLatitude = New System.Windows.Forms.TextBox()
        Me.edLongitude = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbUTC = New System.Windows.Forms.CheckBox()
        Me.rbKM = New System.Windows.Forms.RadioButton()
        Me.rbNM = New System.Windows.Forms.RadioButton()
        Me.rbSM = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnGrid2Geo = New System.Windows.Forms.Button()
        Me.btnGeo2Grid = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.edPort = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.edGrid, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.edLatitude, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.edLongitude, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cbUTC, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.rbKM, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.rbNM, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.rbSM, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGrid2Geo, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnGeo2Grid, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.edPort, 2, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(572, 161)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button1.AutoSize = True
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(381, 127)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 31)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button2.AutoSize = True
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(462, 127)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 31)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'edGrid
        '
        Me.edGrid.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel1.SetColumnSpan(Me.edGrid, 2)
        Me.edGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.edGrid.Location = New System.Drawing.Point(3, 40)
        Me.edGrid.Name = "edGrid"
        Me.edGrid.Size = New System.Drawing.Size(165, 29)
        Me.edGrid.TabIndex = 0
        '
        'edLatitude
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.edLatitude, 2)
        Me.edLatitude.Dock = System.Windows.Forms.DockStyle.Top
        Me.edLatitude.Location = New System.Drawing.Point(174, 40)
        Me.edLatitude.Name = "edLatitude"
        Me.edLatitude.Size = New System.Drawing.Size(186, 29)
        Me.edLatitude.TabIndex = 1
        '
        'edLongitude
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.edLongitude, 2)
        Me.edLongitude.Dock = System.Windows.Forms.DockStyle.Top
        Me.edLongitude.Location = New System.Drawing.Point(366, 40)
        Me.edLongitude.Name = "edLongitude"
        Me.edLongitude.Size = New System.Drawing.Size(203, 29)
        Me.edLongitude.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 21)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Grid Square"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(174, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 21)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Latitude"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(366, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 21)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Longitude"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 6)
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(87, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(397, 21)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Press F3 to calculate location from Zip/Postal Code"
        '
        'cbUTC
        '
        Me.cbUTC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbUTC.AutoSize = True
        Me.cbUTC.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUTC.Location = New System.Drawing.Point(463, 96)
        Me.cbUTC.Name = "cbUTC"
        Me.cbUTC.Size = New System.Drawing.Size(105, 25)
        Me.cbUTC.TabIndex = 6
        Me.cbUTC.Text = "Show UTC"
        Me.cbUTC.UseVisualStyleBackColor = True
        '
        'rbKM
        '
        Me.rbKM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbKM.AutoSize = True
        Me.rbKM.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbKM.Location = New System.Drawing.Point(384, 96)
        Me.rbKM.Name = "rbKM"
        Me.rbKM.Size = New System.Drawing.Size(53, 25)
        Me.rbKM.TabIndex = 5
        Me.rbKM.TabStop = True
        Me.rbKM.Tag = "2"
        Me.rbKM.Text = "KM"
        Me.rbKM.UseVisualStyleBackColor = True
        '
        'rbNM
        '
        Me.rbNM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbNM.AutoSize = True
        Me.rbNM.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNM.Location = New System.Drawing.Point(287, 96)
        Me.rbNM.Name = "rbNM"
        Me.rbNM.Size = New System.Drawing.Size(56, 25)
        Me.rbNM.TabIndex = 4
        Me.rbNM.TabStop = True
        Me.rbNM.Tag = "1"
        Me.rbNM.Text = "NM"
        Me.rbNM.UseVisualStyleBackColor = True
        '
        'rbSM
        '
        Me.rbSM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbSM.AutoSize = True
        Me.rbSM.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSM.Location = New System.Drawing.Point(193, 96)
        Me.rbSM.Name = "rbSM"
        Me.rbSM.Size = New System.Drawing.Size(52, 25)
        Me.rbSM.TabIndex = 3
        Me.rbSM.TabStop = True
        Me.rbSM.Tag = "0"
        Me.rbSM.Text = "SM"
        Me.rbSM.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 21)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Show Distance As"
        '
        'btnGrid2Geo
        '
        Me.btnGrid2Geo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnGrid2Geo.AutoSize = True
        Me.btnGrid2Geo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrid2Geo.Location = New System.Drawing.Point(270, 3)
        Me.btnGrid2Geo.Name = "btnGrid2Geo"
        Me.btnGrid2Geo.Size = New System.Drawing.Size(89, 31)
        Me.btnGrid2Geo.TabIndex = 10
        Me.btnGrid2Geo.Text = "Grid>Geo"
        Me.btnGrid2Geo.UseVisualStyleBackColor = True
        '
        'btnGeo2Grid
        '
        Me.btnGeo2Grid.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnGeo2Grid.AutoSize = True
        Me.btnGeo2Grid.Location = New System.Drawing.Point(471, 3)
        Me.btnGeo2Grid.Name = "btnGeo2Grid"
        Me.btnGeo2Grid.Size = New System.Drawing.Size(89, 31)
        Me.btnGeo2Grid.TabIndex = 11
        Me.btnGeo2Grid.Text = "Geo>Grid"
        Me.btnGeo2Grid.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(73, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 21)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Server Port"
        '
        'edPort
        '
        Me.edPort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPort.Enabled = False
        Me.edPort.Location = New System.Drawing.Point(174, 127)
        Me.edPort.Name = "edPort"
        Me.edPort.Size = New System.Drawing.Size(90, 29)
        Me.edPort.TabIndex = 7
        Me.edPort.Text = "8888"
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 165)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents edGrid As System.Windows.Forms.TextBox
    Friend WithEvents edLatitude As System.Windows.Forms.TextBox
    Friend WithEvents edLongitude As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbUTC As System.Windows.Forms.CheckBox
    Friend WithEvents rbKM As System.Windows.Forms.RadioButton
    Friend WithEvents rbNM As System.Windows.Forms.RadioButton
    Friend WithEvents rbSM As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnGrid2Geo As System.Windows.Forms.Button
    Friend WithEvents btnGeo2Grid As System.Windows.Forms.Button
    Friend WithEvents Label6 As Label
    Friend WithEvents edPort As TextBox
End Class
