''' <summary>
''' Gives a form of buttons that each call one routine not defined in this class, plus one button
''' that lists the application's folder locations in TextBox1. The form keeps no state of its own.
''' The only ordering rule is in the device-manager button, which calls COM_Ports_Visible before
''' Devmgr.
''' </summary>
Public Class Form3

    Private Sub B_FTClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_FTClean.Click
        FTClean()
	End Sub

	Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

	Private Sub B_Dirs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Dirs.Click
        ' Assigning here rather than appending clears any earlier listing, so repeated clicks
        ' don't pile up. Each later line appends a vbCrLf-separated label and path.
        TextBox1.Text = "Application.StartupPath " & Application.StartupPath
        ' Reading LocalUserAppDataPath or CommonAppDataPath creates that folder if it is missing,
        ' so this button can leave directories on disk.
        TextBox1.Text = TextBox1.Text & vbCrLf & "Application.LocalUserAppDataPath " & Application.LocalUserAppDataPath
        TextBox1.Text = TextBox1.Text & vbCrLf & "Application.CommonAppDataPath " & Application.CommonAppDataPath()
        TextBox1.Text = TextBox1.Text & vbCrLf & "Application.ExecutablePath " & Application.ExecutablePath
        TextBox1.Text = TextBox1.Text & vbCrLf & "SpecialDirectories.AllUsersApplicationData " & My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
	End Sub

	Private Sub B_StandardInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StandardInstall.Click
		StandardInstall()
	End Sub

    Private Sub B_Unin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Unin1.Click
        FTUninst1()
    End Sub

    Private Sub B_Unin2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Unin2.Click
        FTUninst2()
    End Sub

    Private Sub B_Devmgr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Devmgr.Click
        ' COM_Ports_Visible runs first, so its effect is already in place when Devmgr is called.
        COM_Ports_Visible()
        Devmgr()
    End Sub

    Private Sub B_COM_Ports_Unvisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_COM_Ports_Unvisible.Click
        COM_Ports_Invisible()
    End Sub
End Class
