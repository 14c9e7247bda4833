''' <summary>
''' Three-button dialog asking whether changed device data should be updated; the caller reads the
''' answer from DialogResult.
''' </summary>
Public Class G_DataChanged

    Private Sub JA_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JA_Button.Click
        ' Yes returns OK rather than Yes, so callers must test for OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Nein_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nein_Button.Click
        ' No and Cancel return different results, so callers can tell declining from aborting.
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub Abbrechen_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abbrechen_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub G_DataChanged_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label texts are set at load time.
        Label1.Text = "Daten in Gerät sind geändert"
        Label2.Text = "Daten im Gerät aktualisieren?"
    End Sub
End Class
