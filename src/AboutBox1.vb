Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Titel wird aus Assemblyattributen abgerufen
        If My.Application.Info.Title <> "" Then
            Me.Text = String.Format("About {0}", My.Application.Info.Title)
        Else
            ' Without a title attribute, the assembly name without its extension is used instead.
            Me.Text = String.Format("About {0}", System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName))
        End If
        'Den Rest des Infotexts aus den Assemblyattributen auslesen
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Esc closes the box the same way, because OKButton is also the form's CancelButton.
        Me.Close()
    End Sub

End Class
