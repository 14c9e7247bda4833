<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DPara_Aender
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TB_Jahr = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.L_Jahr = New System.Windows.Forms.Label
        Me.L_Tag = New System.Windows.Forms.Label
        Me.TB_Tag = New System.Windows.Forms.TextBox
        Me.L_Monat = New System.Windows.Forms.Label
        Me.TB_Monat = New System.Windows.Forms.TextBox
        Me.L_Version = New System.Windows.Forms.Label
        Me.TB_Version = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_Jahr
        '
        Me.TB_Jahr.Location = New System.Drawing.Point(144, 33)
        Me.TB_Jahr.MaxLength = 2
        Me.TB_Jahr.Name = "TB_Jahr"
        Me.TB_Jahr.Size = New System.Drawing.Size(23, 20)
        Me.TB_Jahr.TabIndex = 3
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(64, 76)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 0
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'L_Jahr
        '
        Me.L_Jahr.AutoSize = True
        Me.L_Jahr.Location = New System.Drawing.Point(143, 19)
        Me.L_Jahr.Name = "L_Jahr"
        Me.L_Jahr.Size = New System.Drawing.Size(27, 13)
        Me.L_Jahr.TabIndex = 3
        Me.L_Jahr.Text = "Jahr"
        '
        'L_Tag
        '
        Me.L_Tag.AutoSize = True
        Me.L_Tag.Location = New System.Drawing.Point(55, 18)
        Me.L_Tag.Name = "L_Tag"
        Me.L_Tag.Size = New System.Drawing.Size(26, 13)
        Me.L_Tag.TabIndex = 5
        Me.L_Tag.Text = "Tag"
        '
        'TB_Tag
        '
        Me.TB_Tag.Location = New System.Drawing.Point(58, 33)
        Me.TB_Tag.MaxLength = 2
        Me.TB_Tag.Name = "TB_Tag"
        Me.TB_Tag.Size = New System.Drawing.Size(23, 20)
        Me.TB_Tag.TabIndex = 1
        '
        'L_Monat
        '
        Me.L_Monat.AutoSize = True
        Me.L_Monat.Location = New System.Drawing.Point(97, 19)
        Me.L_Monat.Name = "L_Monat"
        Me.L_Monat.Size = New System.Drawing.Size(37, 13)
        Me.L_Monat.TabIndex = 7
        Me.L_Monat.Text = "Monat"
        '
        'TB_Monat
        '
        Me.TB_Monat.Location = New System.Drawing.Point(100, 33)
        Me.TB_Monat.MaxLength = 2
        Me.TB_Monat.Name = "TB_Monat"
        Me.TB_Monat.Size = New System.Drawing.Size(23, 20)
        Me.TB_Monat.TabIndex = 2
        '
        'L_Version
        '
        Me.L_Version.AutoSize = True
        Me.L_Version.Location = New System.Drawing.Point(186, 19)
        Me.L_Version.Name = "L_Version"
        Me.L_Version.Size = New System.Drawing.Size(42, 13)
        Me.L_Version.TabIndex = 9
        Me.L_Version.Text = "Version"
        '
        'TB_Version
        '
        Me.TB_Version.Location = New System.Drawing.Point(193, 33)
        Me.TB_Version.MaxLength = 2
        Me.TB_Version.Name = "TB_Version"
        Me.TB_Version.Size = New System.Drawing.Size(23, 20)
        Me.TB_Version.TabIndex = 4
        '
        'DPara_Aender
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(270, 131)
        Me.Controls.Add(Me.L_Version)
        Me.Controls.Add(Me.TB_Version)
        Me.Controls.Add(Me.L_Monat)
        Me.Controls.Add(Me.TB_Monat)
        Me.Controls.Add(Me.L_Tag)
        Me.Controls.Add(Me.TB_Tag)
        Me.Controls.Add(Me.L_Jahr)
        Me.Controls.Add(Me.TB_Jahr)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DPara_Aender"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents L_Jahr As System.Windows.Forms.Label
    Friend WithEvents L_Tag As System.Windows.Forms.Label
    Friend WithEvents TB_Tag As System.Windows.Forms.TextBox
    Friend WithEvents L_Monat As System.Windows.Forms.Label
    Friend WithEvents TB_Monat As System.Windows.Forms.TextBox
    Friend WithEvents TB_Jahr As System.Windows.Forms.TextBox
    Friend WithEvents L_Version As System.Windows.Forms.Label
    Friend WithEvents TB_Version As System.Windows.Forms.TextBox

End Class
