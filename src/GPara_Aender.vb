''' <summary>
''' Dialog for editing four device parameters kept in rows 8 to 11 of Form1.ViewGeraet, the "Wert"
''' column, as text fields. Loading fills the fields from those rows through Form1.CStr2. OK checks
''' the fields, writes them back, then refreshes through P_WerteFuellen and G_Version_aus_Cache.
''' </summary>
Public Class GPara_Aender
    ''' <summary>
    ''' CByte throws unless each stored value converts to 0..255.
    ''' </summary>
    Private Sub GPara_Aender_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TB_Version.Text = Form1.CStr2(CByte(Form1.ViewGeraet(8)("Wert")))
        TB_Jahr.Text = Form1.CStr2(CByte(Form1.ViewGeraet(9)("Wert")))
        TB_Monat.Text = Form1.CStr2(CByte(Form1.ViewGeraet(10)("Wert")))
        TB_Tag.Text = Form1.CStr2(CByte(Form1.ViewGeraet(11)("Wert")))
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A field that is not a number from 0 to 255 stores nothing and keeps the dialog open.
        If Not Form1.Bytefelder_pruefen(TB_Version, TB_Jahr, TB_Monat, TB_Tag) Then Exit Sub
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' Row order matches loading: Version goes to row 8, Jahr to 9, Monat to 10, Tag to 11; the
        ' text is stored as entered.
        Form1.ViewGeraet(8)("Wert") = TB_Version.Text
        Form1.ViewGeraet(9)("Wert") = TB_Jahr.Text
        Form1.ViewGeraet(10)("Wert") = TB_Monat.Text
        Form1.ViewGeraet(11)("Wert") = TB_Tag.Text
        ' Both refresh calls come after all four writes, so they see the new values.
        Form1.P_WerteFuellen(Form1.G_Parameterzeilen)
        Form1.G_Version_aus_Cache()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel writes nothing back, so ViewGeraet keeps its values.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

End Class
