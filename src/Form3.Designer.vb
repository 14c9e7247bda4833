<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.B_FTClean = New System.Windows.Forms.Button
        Me.B_Dirs = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.B_StandardInstall = New System.Windows.Forms.Button
        Me.B_Unin1 = New System.Windows.Forms.Button
        Me.B_Unin2 = New System.Windows.Forms.Button
        Me.B_Devmgr = New System.Windows.Forms.Button
        Me.txtNewPath = New System.Windows.Forms.Label
        Me.B_COM_Ports_Unvisible = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'B_FTClean
        '
        Me.B_FTClean.Location = New System.Drawing.Point(42, 50)
        Me.B_FTClean.Name = "B_FTClean"
        Me.B_FTClean.Size = New System.Drawing.Size(75, 23)
        Me.B_FTClean.TabIndex = 0
        Me.B_FTClean.Text = "FTClean"
        Me.B_FTClean.UseVisualStyleBackColor = True
        '
        'B_Dirs
        '
        Me.B_Dirs.Location = New System.Drawing.Point(410, 50)
        Me.B_Dirs.Name = "B_Dirs"
        Me.B_Dirs.Size = New System.Drawing.Size(103, 23)
        Me.B_Dirs.TabIndex = 1
        Me.B_Dirs.Text = "Dirs anzeigen"
        Me.B_Dirs.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 319)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(790, 192)
        Me.TextBox1.TabIndex = 2
        '
        'B_StandardInstall
        '
        Me.B_StandardInstall.Location = New System.Drawing.Point(42, 105)
        Me.B_StandardInstall.Name = "B_StandardInstall"
        Me.B_StandardInstall.Size = New System.Drawing.Size(75, 23)
        Me.B_StandardInstall.TabIndex = 3
        Me.B_StandardInstall.Text = "StandardInstall"
        Me.B_StandardInstall.UseVisualStyleBackColor = True
        '
        'B_Unin1
        '
        Me.B_Unin1.Location = New System.Drawing.Point(184, 49)
        Me.B_Unin1.Name = "B_Unin1"
        Me.B_Unin1.Size = New System.Drawing.Size(75, 23)
        Me.B_Unin1.TabIndex = 4
        Me.B_Unin1.Text = "Uninst1"
        Me.B_Unin1.UseVisualStyleBackColor = True
        '
        'B_Unin2
        '
        Me.B_Unin2.Location = New System.Drawing.Point(184, 91)
        Me.B_Unin2.Name = "B_Unin2"
        Me.B_Unin2.Size = New System.Drawing.Size(75, 23)
        Me.B_Unin2.TabIndex = 5
        Me.B_Unin2.Text = "Uninst2"
        Me.B_Unin2.UseVisualStyleBackColor = True
        '
        'B_Devmgr
        '
        Me.B_Devmgr.Location = New System.Drawing.Point(410, 91)
        Me.B_Devmgr.Name = "B_Devmgr"
        Me.B_Devmgr.Size = New System.Drawing.Size(75, 23)
        Me.B_Devmgr.TabIndex = 6
        Me.B_Devmgr.Text = "DevMgr"
        Me.B_Devmgr.UseVisualStyleBackColor = True
        '
        'txtNewPath
        '
        Me.txtNewPath.AutoSize = True
        Me.txtNewPath.Location = New System.Drawing.Point(749, 303)
        Me.txtNewPath.Name = "txtNewPath"
        Me.txtNewPath.Size = New System.Drawing.Size(39, 13)
        Me.txtNewPath.TabIndex = 7
        Me.txtNewPath.Text = "Label1"
        '
        'B_COM_Ports_Unvisible
        '
        Me.B_COM_Ports_Unvisible.Location = New System.Drawing.Point(491, 91)
        Me.B_COM_Ports_Unvisible.Name = "B_COM_Ports_Unvisible"
        Me.B_COM_Ports_Unvisible.Size = New System.Drawing.Size(127, 23)
        Me.B_COM_Ports_Unvisible.TabIndex = 8
        Me.B_COM_Ports_Unvisible.Text = "Gerätemanager zuücksetzen"
        Me.B_COM_Ports_Unvisible.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 581)
        Me.Controls.Add(Me.B_COM_Ports_Unvisible)
        Me.Controls.Add(Me.txtNewPath)
        Me.Controls.Add(Me.B_Devmgr)
        Me.Controls.Add(Me.B_Unin2)
        Me.Controls.Add(Me.B_Unin1)
        Me.Controls.Add(Me.B_StandardInstall)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.B_Dirs)
        Me.Controls.Add(Me.B_FTClean)
        Me.Name = "Form3"
        Me.Text = "Form3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
	Friend WithEvents B_FTClean As System.Windows.Forms.Button
	Friend WithEvents B_Dirs As System.Windows.Forms.Button
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents B_StandardInstall As System.Windows.Forms.Button
	Friend WithEvents B_Unin1 As System.Windows.Forms.Button
	Friend WithEvents B_Unin2 As System.Windows.Forms.Button
	Friend WithEvents B_Devmgr As System.Windows.Forms.Button
	Friend WithEvents txtNewPath As System.Windows.Forms.Label
	Friend WithEvents B_COM_Ports_Unvisible As System.Windows.Forms.Button
End Class
