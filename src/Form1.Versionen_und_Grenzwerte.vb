' Loads the device list and a saved parameter file into DataSets, reads version data from that
' file, from a cached device view or from the device on serial port SP, and shows it in the form's
' labels. All three version readers use the same row positions: row 0 holds the parameter count,
' rows 1–11 the project, software and parameter index parts, and ID 100 a comment. Limit checking
' clamps each value into its Wmin/Wmax range, and the count check compares the view's row count
' with row 0.
Imports System.Management
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Screen- (und Datei-)Inizialisierungen"

    Private Sub GeraeteListe_init()                         ' Geraeteliste

        Try
            DSGeraeteliste.ReadXmlSchema(GeraetelistePfad)
            DSGeraeteliste.ReadXml(GeraetelistePfad)
            ' Removing the constraints of both tables means later edits are no longer rejected by
            ' keys declared in the schema.
            DSGeraeteliste.Tables(0).Constraints.Clear()
            DSGeraeteliste.Tables(1).Constraints.Clear()

            V_GeraeteListe.Table = DSGeraeteliste.Tables(1)

            ' The table-name check only warns, and the code still reads row 0 of table 0 as the
            ' version.
            If DSGeraeteliste.Tables(0).TableName <> "Version" Then MsgBox("Fehler beim Starten. Datei " & GeraetelistePfad & " hat als ersten Wert nicht Version, sondern " & DSGeraeteliste.Tables(0).TableName)

            ' An empty table 0 makes Rows(0) throw, which the catch below reports.
            GeraetelistenVersion = DSGeraeteliste.Tables(0).Rows(0).Item(0)

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

#End Region

#Region "Datei- und Parameter- oder Versionsabfragen"

    ''' <summary>
    ''' Returns False when the first table is not the expected parameter table or any step throws,
    ''' True otherwise; with no declared type it returns Object.
    ''' </summary>
    Private Function D_Datei_oeffnen()

        Try
            DSFile.ReadXmlSchema(SaveDataPath)
            DSFile.ReadXml(SaveDataPath)

            If DSFile.Tables(0).TableName <> "Brimedex-Parameter" Then
                Return False                             ' Datei nicht ordungsgemäss.
            End If

            ' Marks the loaded rows unchanged, so change tracking starts from the file contents.
            DSFile.AcceptChanges()
            ViewFile.Table = DSFile.Tables(0)
            ViewFile.AllowEdit = True
            ' Sorting by ID fixes the row order that the index-based reads here and in
            ' D_Version_Lesen depend on.
            ViewFile.Sort = "ID"
            ViewFile.RowStateFilter = DataViewRowState.CurrentRows
            D_Parameterzeilen = ViewFile.Item(0).Item("Wert")

            If SP.IsOpen = True Then B_Phys_Vergleich.Enabled = True Else B_Phys_Vergleich.Enabled = False
            If SP.IsOpen = True Then B_D_InsGeraet_und_Verify.Enabled = True Else B_D_InsGeraet_und_Verify.Enabled = False
            D_Version_Lesen()

            TP_Datei_Ausf.Enabled = True

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        Return True
    End Function

    Public Sub D_Version_Lesen()

        ' Parts are joined in reverse row order, e.g. rows 6, 5, 4 give the software index. CByte
        ' throws for values outside 0–255, and with no Try here the exception goes to the caller.
        pproject_ID_D = CStr2(CByte(ViewFile.Item(1).Item("Wert"))) & CStr2(CByte(ViewFile.Item(2).Item("Wert"))) & "G" & CStr2(CByte(ViewFile.Item(3).Item("Wert")))
        sw_index_D = CStr2(CByte(ViewFile.Item(6).Item("Wert"))) & "." & CStr2(CByte(ViewFile.Item(5).Item("Wert"))) & "." & CStr2(CByte(ViewFile.Item(4).Item("Wert")))
        param_index_D = CStr2(CByte(ViewFile.Item(11).Item("Wert"))) & "." & CStr2(CByte(ViewFile.Item(10).Item("Wert"))) & "." & CStr2(CByte(ViewFile.Item(9).Item("Wert"))) & " B" & CStr2(CByte(ViewFile.Item(8).Item("Wert")))
        ' Narrows the view to the comment row; the filter is cleared afterwards so index reads see
        ' all rows again, but if Item(0) throws, the filter stays set.
        ViewFile.RowFilter = "ID = '100'"
        pkommentar_D = ViewFile.Item(0).Item("Wert")
        ViewFile.RowFilter = ""
        project_D = pproject_ID_D

        LSWV_D.Text = sw_index_D
        LPV_D.Text = param_index_D
        LProject_D.Text = pproject_ID_D
        LKommentar_D.Text = pkommentar_D

    End Sub

    Private Sub G_Version_Lesen()             ' Liest die Version des gerade angeschlossenen Geräts aus

        Try
            ' Stale input is dropped before reading; a failure here, such as a closed port, is
            ' ignored.
            SP.DiscardInBuffer()
        Catch
        End Try
        ' Device character indices mirror the file row indices, so both sides format the same way.
        G_Parameterzeilen = G_Zeichenlesen(0)
        pproject_ID_G = CStr2(G_Zeichenlesen(1)) & CStr2(G_Zeichenlesen(2)) & "G" & CStr2(G_Zeichenlesen(3))
        sw_index_G = CStr2(G_Zeichenlesen(6)) & "." & CStr2(G_Zeichenlesen(5)) & "." & CStr2(G_Zeichenlesen(4))
        param_index_G = CStr2(G_Zeichenlesen(11)) & "." & CStr2(G_Zeichenlesen(10)) & "." & CStr2(G_Zeichenlesen(9)) & " B" & CStr2(G_Zeichenlesen(8))

        LSWV_G1.Text = sw_index_G
        LPV_G1.Text = param_index_G
        LProject_G1.Text = pproject_ID_G
    End Sub

    ''' <summary>
    ''' Formats versions from the cached view ViewGeraet without talking to the device, and fills
    ''' only the first label set.
    ''' </summary>
    Public Sub G_Version_aus_Cache()

        LProject_G1.Text = CStr2(CByte(ViewGeraet.Item(1).Item("Wert"))) & CStr2(CByte(ViewGeraet.Item(2).Item("Wert"))) & "G" & CStr2(CByte(ViewGeraet.Item(3).Item("Wert")))
        LSWV_G1.Text = CStr2(CByte(ViewGeraet.Item(6).Item("Wert"))) & "." & CStr2(CByte(ViewGeraet.Item(5).Item("Wert"))) & "." & CStr2(CByte(ViewGeraet.Item(4).Item("Wert")))
        LPV_G1.Text = CStr2(CByte(ViewGeraet.Item(11).Item("Wert"))) & "." & CStr2(CByte(ViewGeraet.Item(10).Item("Wert"))) & "." & CStr2(CByte(ViewGeraet.Item(9).Item("Wert"))) & " B" & CStr2(CByte(ViewGeraet.Item(8).Item("Wert")))

    End Sub

    ''' <summary>
    ''' Versions come from the device, but the comment comes from the cached ViewGeraet row with ID
    ''' 100.
    ''' </summary>
    Private Sub G_Versionenausgabe()
        G_Version_Lesen()

        ViewGeraet.RowFilter = "ID = '100'"
        pkommentar_G = ViewGeraet.Item(0).Item("Wert")
        ViewGeraet.RowFilter = ""

        LSWV_G2.Text = sw_index_G
        LPV_G2.Text = param_index_G
        LProject_G2.Text = pproject_ID_G
        LKommentar_G2.Text = pkommentar_G

    End Sub

#End Region

#Region "Check, ob Grenzwerte überschritten, oder Parameterzeilen != 69"

    ''' <summary>
    ''' Rows 1 to Parameterzeilen are checked, skipping the count row 0; "na" in any letter case
    ''' disables a bound. Example: Wert 12, Wmin 0, Wmax 10 passes the first loop and is set to 10
    ''' in the second. An exception stops the remaining checks but keeps the clamps already made.
    ''' </summary>
    Public Sub P_Grenzwert_Check(ByVal v As DataView, ByVal Parameterzeilen As Integer)
        Try
            For i As Integer = 1 To Parameterzeilen
                If LCase(v(i)("Wmin")) <> "na" Then
                    If (CDbl(v(i)("Wert")) < CDbl(v(i)("Wmin"))) Then MsgBox(v(i)("Para_Name") & " = " & v(i)("Wert") & "  unterschreitet WMIN = " & v(i)("Wmin") & ". Wert wird auf Min-Wert aus Datei oder der Vorlage gesetzt. Um diese Grenze zu verschieben, bitte die Datei oder die Vorlage direkt editieren"): v(i)("Wert") = v(i)("Wmin")
                End If
            Next
            For i As Integer = 1 To Parameterzeilen
                If LCase(v(i)("Wmax")) <> "na" Then
                    If (CDbl(v(i)("Wert")) > CDbl(v(i)("Wmax"))) Then MsgBox(v(i)("Para_Name") & " = " & v(i)("Wert") & "  ueberschreitet WMAX = " & v(i)("Wmax") & ". Wert wird auf Max-Wert aus Datei oder der Vorlage gesetzt. Um diese Grenze zu verschieben, bitte die Datei oder die Vorlage direkt editieren"): v(i)("Wert") = v(i)("Wmax")
                End If
            Next
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub P_Anzahl_Check(ByVal View_Para As DataView, ByVal Parameterzeilen As Integer)
        Try
            ' The ByVal argument is overwritten, so the caller's value is ignored and unchanged;
            ' 70 rows give 69, compared with row 0.
            Parameterzeilen = View_Para.Count - 1
            If Parameterzeilen <> View_Para.Item(0).Item("Wert") Then MsgBox("Gesamtzahl der Parameterzeilen (" & Parameterzeilen & ") in diesem Parametersatz stimmt nicht überein mit dem Wert in Zeile 1 (" & View_Para.Item(0).Item("Wert") & ")")
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


#End Region

End Class
