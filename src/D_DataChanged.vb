''' <summary>
''' Asks whether changed file data should be saved, offering three answers. Each button stores its
''' choice in DialogResult (OK for yes, No, Cancel) and closes the form, so a caller that uses
''' ShowDialog gets the choice as the return value. Load sets both German prompt texts.
''' </summary>
Public Class D_DataChanged

    Private Sub JA_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JA_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Nein_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nein_Button.Click
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub Abbrechen_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abbrechen_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub D_DataChanged_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Label1.Text = "Daten in Datei sind geändert"
        Me.Label2.Text = "Datei sichern?"
    End Sub
End Class
