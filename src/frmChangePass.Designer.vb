<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePass
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChangePass))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPass2 = New System.Windows.Forms.TextBox
        Me.CurrentPassGroup = New System.Windows.Forms.GroupBox
        Me.txtPass1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPassCheck = New System.Windows.Forms.TextBox
        Me.ButtonStrip = New System.Windows.Forms.ToolStrip
        Me.TSbtnAccept = New System.Windows.Forms.ToolStripButton
        Me.TSbtnCancel = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1.SuspendLayout()
        Me.CurrentPassGroup.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ButtonStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPass2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(182, 50)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New password"
        '
        'txtPass2
        '
        Me.txtPass2.Location = New System.Drawing.Point(6, 21)
        Me.txtPass2.Name = "txtPass2"
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass2.Size = New System.Drawing.Size(170, 22)
        Me.txtPass2.TabIndex = 3
        '
        'CurrentPassGroup
        '
        Me.CurrentPassGroup.Controls.Add(Me.txtPass1)
        Me.CurrentPassGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentPassGroup.Location = New System.Drawing.Point(12, 12)
        Me.CurrentPassGroup.Name = "CurrentPassGroup"
        Me.CurrentPassGroup.Size = New System.Drawing.Size(182, 50)
        Me.CurrentPassGroup.TabIndex = 0
        Me.CurrentPassGroup.TabStop = False
        Me.CurrentPassGroup.Text = "Current password"
        '
        'txtPass1
        '
        Me.txtPass1.Location = New System.Drawing.Point(6, 21)
        Me.txtPass1.Name = "txtPass1"
        Me.txtPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass1.Size = New System.Drawing.Size(170, 22)
        Me.txtPass1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPassCheck)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(182, 50)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Confirm new password"
        '
        'txtPassCheck
        '
        Me.txtPassCheck.Location = New System.Drawing.Point(6, 21)
        Me.txtPassCheck.Name = "txtPassCheck"
        Me.txtPassCheck.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassCheck.Size = New System.Drawing.Size(170, 22)
        Me.txtPassCheck.TabIndex = 5
        '
        'ButtonStrip
        '
        Me.ButtonStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ButtonStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSbtnAccept, Me.TSbtnCancel})
        Me.ButtonStrip.Location = New System.Drawing.Point(0, 212)
        Me.ButtonStrip.MinimumSize = New System.Drawing.Size(0, 40)
        Me.ButtonStrip.Name = "ButtonStrip"
        Me.ButtonStrip.Size = New System.Drawing.Size(206, 40)
        Me.ButtonStrip.Stretch = True
        Me.ButtonStrip.TabIndex = 7
        Me.ButtonStrip.Text = "ToolStrip1"
        '
        'TSbtnAccept
        '
        Me.TSbtnAccept.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSbtnAccept.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TSbtnAccept.Image = CType(resources.GetObject("TSbtnAccept.Image"), System.Drawing.Image)
        Me.TSbtnAccept.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSbtnAccept.Name = "TSbtnAccept"
        Me.TSbtnAccept.Size = New System.Drawing.Size(66, 37)
        Me.TSbtnAccept.Text = "Accept"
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
        'frmChangePass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(206, 252)
        Me.Controls.Add(Me.ButtonStrip)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CurrentPassGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangePass"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change master pass"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.CurrentPassGroup.ResumeLayout(False)
        Me.CurrentPassGroup.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ButtonStrip.ResumeLayout(False)
        Me.ButtonStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPass2 As System.Windows.Forms.TextBox
    Friend WithEvents CurrentPassGroup As System.Windows.Forms.GroupBox
    Friend WithEvents txtPass1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPassCheck As System.Windows.Forms.TextBox
    Friend WithEvents ButtonStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSbtnAccept As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSbtnCancel As System.Windows.Forms.ToolStripButton
End Class
