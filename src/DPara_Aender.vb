' Dialog for editing the four byte values held in rows 8 to 11 of Form1.ViewFile's "Wert" column.
' Loading copies them into text boxes; OK validates all four, writes them back, calls two Form1
' routines and refreshes the grid; Cancel closes without writing anything.
Option Strict Off
Option Explicit On
Public Class DPara_Aender
    Private Sub DPara_Aender_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CByte throws if a stored value is not numeric or lies outside 0 to 255, so these rows
        ' must already hold byte values.
        Me.TB_Version.Text = Form1.CStr2(CByte(Form1.ViewFile(8).Item("Wert")))
        Me.TB_Jahr.Text = Form1.CStr2(CByte(Form1.ViewFile(9).Item("Wert")))
        Me.TB_Monat.Text = Form1.CStr2(CByte(Form1.ViewFile(10).Item("Wert")))
        Me.TB_Tag.Text = Form1.CStr2(CByte(Form1.ViewFile(11).Item("Wert")))

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A field that is not a number from 0 to 255 stores nothing and keeps the dialog open.
        If Not Form1.Bytefelder_pruefen(TB_Version, TB_Jahr, TB_Monat, TB_Tag) Then Exit Sub
        Me.DialogResult = DialogResult.OK
        ' Daten abgleichen
        Form1.ViewFile(8).Item("Wert") = Me.TB_Version.Text
        Form1.ViewFile(9).Item("Wert") = Me.TB_Jahr.Text
        Form1.ViewFile(10).Item("Wert") = Me.TB_Monat.Text
        Form1.ViewFile(11).Item("Wert") = Me.TB_Tag.Text
        Form1.D_Version_Lesen()
        Form1.P_Grenzwert_Check(Form1.ViewFile, Form1.D_Parameterzeilen) ' Prüfen ob eine Grenzwertverletzung vorliegt und Werte ggfl. anpassen
        Form1.DGV_datei.Refresh()
        Form1.DGV_datei.Update()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' ViewFile stays unchanged, because only the OK path writes to it.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
