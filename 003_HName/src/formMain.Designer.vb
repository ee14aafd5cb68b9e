<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOpen = New System.Windows.Forms.Button
        Me.txtFilePath = New System.Windows.Forms.TextBox
        Me.txtAssassinate = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblAssassinate = New System.Windows.Forms.Label
        Me.groupVariables = New System.Windows.Forms.GroupBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.statusLblMapName = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusLblTextMapName = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusLblMapFilePath = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusLblPathNameDelim = New System.Windows.Forms.ToolStripStatusLabel
        Me.groupVariables.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(429, 10)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.Text = "Open Map"
        '
        'txtFilePath
        '
        Me.txtFilePath.Location = New System.Drawing.Point(12, 12)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(411, 20)
        Me.txtFilePath.TabIndex = 1
        Me.txtFilePath.Text = "C:\Documents And Settings\User\Desktop\deltatap.map"
        '
        'txtAssassinate
        '
        Me.txtAssassinate.Location = New System.Drawing.Point(7, 32)
        Me.txtAssassinate.MaxLength = 31
        Me.txtAssassinate.Name = "txtAssassinate"
        Me.txtAssassinate.Size = New System.Drawing.Size(186, 20)
        Me.txtAssassinate.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(429, 39)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save Map"
        '
        'lblAssassinate
        '
        Me.lblAssassinate.AutoSize = True
        Me.lblAssassinate.Location = New System.Drawing.Point(6, 16)
        Me.lblAssassinate.Name = "lblAssassinate"
        Me.lblAssassinate.Size = New System.Drawing.Size(157, 13)
        Me.lblAssassinate.TabIndex = 4
        Me.lblAssassinate.Text = "You assassinated #effect_player"
        '
        'groupVariables
        '
        Me.groupVariables.AutoSize = True
        Me.groupVariables.Controls.Add(Me.lblAssassinate)
        Me.groupVariables.Controls.Add(Me.txtAssassinate)
        Me.groupVariables.Location = New System.Drawing.Point(12, 38)
        Me.groupVariables.Name = "groupVariables"
        Me.groupVariables.Size = New System.Drawing.Size(200, 59)
        Me.groupVariables.TabIndex = 5
        Me.groupVariables.TabStop = False
        Me.groupVariables.Text = "Main"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusLblTextMapName, Me.statusLblMapFilePath, Me.statusLblPathNameDelim, Me.statusLblMapName})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 109)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(518, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'statusLblMapName
        '
        Me.statusLblMapName.Name = "statusLblMapName"
        Me.statusLblMapName.Text = "(No Map)"
        '
        'statusLblTextMapName
        '
        Me.statusLblTextMapName.Name = "statusLblTextMapName"
        Me.statusLblTextMapName.Text = "Map:"
        '
        'statusLblMapFilePath
        '
        Me.statusLblMapFilePath.Name = "statusLblMapFilePath"
        Me.statusLblMapFilePath.Text = "(No Map)"
        '
        'statusLblPathNameDelim
        '
        Me.statusLblPathNameDelim.Name = "statusLblPathNameDelim"
        Me.statusLblPathNameDelim.Text = "-"
        '
        'formMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(518, 131)
        Me.Controls.Add(Me.groupVariables)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtFilePath)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "formMain"
        Me.Text = "H-Name by ValtaRen"
        Me.groupVariables.ResumeLayout(False)
        Me.groupVariables.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents txtAssassinate As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblAssassinate As System.Windows.Forms.Label
    Friend WithEvents groupVariables As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents statusLblMapName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusLblTextMapName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusLblMapFilePath As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusLblPathNameDelim As System.Windows.Forms.ToolStripStatusLabel

End Class
