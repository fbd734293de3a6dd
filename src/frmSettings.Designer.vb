<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.SettingsGroup = New System.Windows.Forms.GroupBox
        Me.btnReset = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbOnTop = New System.Windows.Forms.CheckBox
        Me.UnselectedColorGroup = New System.Windows.Forms.GroupBox
        Me.btnPickColor2 = New System.Windows.Forms.Button
        Me.UnselectedColorTextBox = New System.Windows.Forms.TextBox
        Me.SelectedColorGroup = New System.Windows.Forms.GroupBox
        Me.btnPickColor1 = New System.Windows.Forms.Button
        Me.SelectedColorTextBox = New System.Windows.Forms.TextBox
        Me.TransparencyGroup = New System.Windows.Forms.GroupBox
        Me.OpacityUpDown = New System.Windows.Forms.NumericUpDown
        Me.OpacityTrackBar = New System.Windows.Forms.TrackBar
        Me.BottomToolStrip = New System.Windows.Forms.ToolStrip
        Me.TSbtnSave = New System.Windows.Forms.ToolStripButton
        Me.TSbtnCancel = New System.Windows.Forms.ToolStripButton
        Me.ColorChooser = New System.Windows.Forms.ColorDialog
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbRemindKey = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.NUDKeyLength = New System.Windows.Forms.NumericUpDown
        Me.btnDownloadKey = New System.Windows.Forms.Button
        Me.SettingsGroup.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.UnselectedColorGroup.SuspendLayout()
        Me.SelectedColorGroup.SuspendLayout()
        Me.TransparencyGroup.SuspendLayout()
        CType(Me.OpacityUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpacityTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomToolStrip.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUDKeyLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.GroupBox2)
        Me.SettingsGroup.Controls.Add(Me.btnReset)
        Me.SettingsGroup.Controls.Add(Me.GroupBox1)
        Me.SettingsGroup.Controls.Add(Me.UnselectedColorGroup)
        Me.SettingsGroup.Controls.Add(Me.SelectedColorGroup)
        Me.SettingsGroup.Controls.Add(Me.TransparencyGroup)
        Me.SettingsGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SettingsGroup.Location = New System.Drawing.Point(12, 12)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(437, 284)
        Me.SettingsGroup.TabIndex = 0
        Me.SettingsGroup.TabStop = False
        Me.SettingsGroup.Text = "Settings"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(6, 255)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(424, 23)
        Me.btnReset.TabIndex = 7
        Me.btnReset.Text = "Reset to defaults"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbOnTop)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Always on top"
        '
        'cbOnTop
        '
        Me.cbOnTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cbOnTop.Location = New System.Drawing.Point(6, 25)
        Me.cbOnTop.Name = "cbOnTop"
        Me.cbOnTop.Size = New System.Drawing.Size(188, 24)
        Me.cbOnTop.TabIndex = 0
        Me.cbOnTop.Text = "Make ""Always on top"""
        Me.cbOnTop.UseVisualStyleBackColor = True
        '
        'UnselectedColorGroup
        '
        Me.UnselectedColorGroup.Controls.Add(Me.btnPickColor2)
        Me.UnselectedColorGroup.Controls.Add(Me.UnselectedColorTextBox)
        Me.UnselectedColorGroup.Location = New System.Drawing.Point(221, 86)
        Me.UnselectedColorGroup.Name = "UnselectedColorGroup"
        Me.UnselectedColorGroup.Size = New System.Drawing.Size(209, 46)
        Me.UnselectedColorGroup.TabIndex = 5
        Me.UnselectedColorGroup.TabStop = False
        Me.UnselectedColorGroup.Text = "Color of box when not selected"
        '
        'btnPickColor2
        '
        Me.btnPickColor2.Location = New System.Drawing.Point(176, 18)
        Me.btnPickColor2.Name = "btnPickColor2"
        Me.btnPickColor2.Size = New System.Drawing.Size(27, 21)
        Me.btnPickColor2.TabIndex = 5
        Me.btnPickColor2.Text = "..."
        Me.btnPickColor2.UseVisualStyleBackColor = True
        '
        'UnselectedColorTextBox
        '
        Me.UnselectedColorTextBox.Location = New System.Drawing.Point(6, 19)
        Me.UnselectedColorTextBox.Name = "UnselectedColorTextBox"
        Me.UnselectedColorTextBox.ReadOnly = True
        Me.UnselectedColorTextBox.Size = New System.Drawing.Size(164, 20)
        Me.UnselectedColorTextBox.TabIndex = 3
        '
        'SelectedColorGroup
        '
        Me.SelectedColorGroup.Controls.Add(Me.btnPickColor1)
        Me.SelectedColorGroup.Controls.Add(Me.SelectedColorTextBox)
        Me.SelectedColorGroup.Location = New System.Drawing.Point(6, 86)
        Me.SelectedColorGroup.Name = "SelectedColorGroup"
        Me.SelectedColorGroup.Size = New System.Drawing.Size(209, 46)
        Me.SelectedColorGroup.TabIndex = 4
        Me.SelectedColorGroup.TabStop = False
        Me.SelectedColorGroup.Text = "Color of box when selected"
        '
        'btnPickColor1
        '
        Me.btnPickColor1.Location = New System.Drawing.Point(176, 18)
        Me.btnPickColor1.Name = "btnPickColor1"
        Me.btnPickColor1.Size = New System.Drawing.Size(27, 21)
        Me.btnPickColor1.TabIndex = 5
        Me.btnPickColor1.Text = "..."
        Me.btnPickColor1.UseVisualStyleBackColor = True
        '
        'SelectedColorTextBox
        '
        Me.SelectedColorTextBox.Location = New System.Drawing.Point(6, 19)
        Me.SelectedColorTextBox.Name = "SelectedColorTextBox"
        Me.SelectedColorTextBox.ReadOnly = True
        Me.SelectedColorTextBox.Size = New System.Drawing.Size(164, 20)
        Me.SelectedColorTextBox.TabIndex = 3
        '
        'TransparencyGroup
        '
        Me.TransparencyGroup.Controls.Add(Me.OpacityUpDown)
        Me.TransparencyGroup.Controls.Add(Me.OpacityTrackBar)
        Me.TransparencyGroup.Location = New System.Drawing.Point(221, 19)
        Me.TransparencyGroup.Name = "TransparencyGroup"
        Me.TransparencyGroup.Size = New System.Drawing.Size(209, 61)
        Me.TransparencyGroup.TabIndex = 2
        Me.TransparencyGroup.TabStop = False
        Me.TransparencyGroup.Text = "Transparency"
        '
        'OpacityTrackBar
        '
        Me.OpacityTrackBar.AutoSize = False
        Me.OpacityTrackBar.Location = New System.Drawing.Point(6, 19)
        Me.OpacityTrackBar.Maximum = 100
        Me.OpacityTrackBar.Minimum = 15
        Me.OpacityTrackBar.Name = "OpacityTrackBar"
        Me.OpacityTrackBar.Size = New System.Drawing.Size(136, 36)
        Me.OpacityTrackBar.TabIndex = 1
        Me.OpacityTrackBar.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.OpacityTrackBar.Value = 100
        '
        'OpacityUpDown
        '
        Me.OpacityUpDown.Location = New System.Drawing.Point(148, 29)
        Me.OpacityUpDown.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.OpacityUpDown.Name = "OpacityUpDown"
        Me.OpacityUpDown.Size = New System.Drawing.Size(55, 20)
        Me.OpacityUpDown.TabIndex = 2
        Me.OpacityUpDown.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'BottomToolStrip
        '
        Me.BottomToolStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSbtnSave, Me.TSbtnCancel})
        Me.BottomToolStrip.Location = New System.Drawing.Point(0, 302)
        Me.BottomToolStrip.MinimumSize = New System.Drawing.Size(0, 40)
        Me.BottomToolStrip.Name = "BottomToolStrip"
        Me.BottomToolStrip.Size = New System.Drawing.Size(455, 40)
        Me.BottomToolStrip.Stretch = True
        Me.BottomToolStrip.TabIndex = 99
        Me.BottomToolStrip.Text = "ToolStrip1"
        '
        'TSbtnSave
        '
        Me.TSbtnSave.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSbtnSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TSbtnSave.Image = CType(resources.GetObject("TSbtnSave.Image"), System.Drawing.Image)
        Me.TSbtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSbtnSave.Name = "TSbtnSave"
        Me.TSbtnSave.Size = New System.Drawing.Size(55, 37)
        Me.TSbtnSave.Text = "Save"
        '
        'TSbtnCancel
        '
        Me.TSbtnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TSbtnCancel.Image = CType(resources.GetObject("TSbtnCancel.Image"), System.Drawing.Image)
        Me.TSbtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSbtnCancel.Name = "TSbtnCancel"
        Me.TSbtnCancel.Size = New System.Drawing.Size(64, 37)
        Me.TSbtnCancel.Text = "Cancel"
        '
        'ColorChooser
        '
        Me.ColorChooser.AnyColor = True
        Me.ColorChooser.FullOpen = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDownloadKey)
        Me.GroupBox2.Controls.Add(Me.NUDKeyLength)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cbRemindKey)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(209, 111)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Key reminder"
        '
        'cbRemindKey
        '
        Me.cbRemindKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cbRemindKey.Location = New System.Drawing.Point(6, 19)
        Me.cbRemindKey.Name = "cbRemindKey"
        Me.cbRemindKey.Size = New System.Drawing.Size(197, 32)
        Me.cbRemindKey.TabIndex = 0
        Me.cbRemindKey.Text = "Remind me before key expires"
        Me.cbRemindKey.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Days before expiration:"
        '
        'NUDKeyLength
        '
        Me.NUDKeyLength.Location = New System.Drawing.Point(150, 51)
        Me.NUDKeyLength.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.NUDKeyLength.Name = "NUDKeyLength"
        Me.NUDKeyLength.Size = New System.Drawing.Size(53, 20)
        Me.NUDKeyLength.TabIndex = 2
        Me.NUDKeyLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUDKeyLength.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'btnDownloadKey
        '
        Me.btnDownloadKey.Location = New System.Drawing.Point(6, 82)
        Me.btnDownloadKey.Name = "btnDownloadKey"
        Me.btnDownloadKey.Size = New System.Drawing.Size(197, 23)
        Me.btnDownloadKey.TabIndex = 3
        Me.btnDownloadKey.Text = "Download now"
        Me.btnDownloadKey.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(455, 342)
        Me.Controls.Add(Me.BottomToolStrip)
        Me.Controls.Add(Me.SettingsGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.SettingsGroup.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.UnselectedColorGroup.ResumeLayout(False)
        Me.UnselectedColorGroup.PerformLayout()
        Me.SelectedColorGroup.ResumeLayout(False)
        Me.SelectedColorGroup.PerformLayout()
        Me.TransparencyGroup.ResumeLayout(False)
        CType(Me.OpacityUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpacityTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomToolStrip.ResumeLayout(False)
        Me.BottomToolStrip.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NUDKeyLength, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SettingsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents BottomToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSbtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSbtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TransparencyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents OpacityUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents OpacityTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents cbOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents SelectedColorGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SelectedColorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColorChooser As System.Windows.Forms.ColorDialog
    Friend WithEvents btnPickColor1 As System.Windows.Forms.Button
    Friend WithEvents UnselectedColorGroup As System.Windows.Forms.GroupBox
    Friend WithEvents btnPickColor2 As System.Windows.Forms.Button
    Friend WithEvents UnselectedColorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbRemindKey As System.Windows.Forms.CheckBox
    Friend WithEvents NUDKeyLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDownloadKey As System.Windows.Forms.Button
End Class
