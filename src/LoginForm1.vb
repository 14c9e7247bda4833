Public Class LoginForm1

    ' Authent liest nach dem Dialog Form1.pwd: das eingegebene Kennwort, oder "nothing", wenn
    ' der Dialog ohne OK geschlossen wurde.
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Form1.pwd = PasswordTextBox.Text
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub LoginForm1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.DialogResult <> DialogResult.OK Then Form1.pwd = "nothing"
        PasswordTextBox.Text = ""
    End Sub

End Class
