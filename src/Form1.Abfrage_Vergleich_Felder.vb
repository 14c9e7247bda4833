' Form1 code that exchanges data with the connected device and keeps its parameter table in step
' with a file. A timer polls live values while connected, or watches the selected COM port while
' disconnected. Buttons compare or write parameter rows between ViewFile and ViewGeraet. Every
' device exchange discards stale input, sends command bytes, sleeps
' GL_ZeitZwischenSendenUndEmpfangen and reads the reply, and the shared Busy flag keeps the
' timer's poll off the line during writes and communication tests. ViewAusf refers to whichever
' view was last shown in detail, and the NUD and comment handlers write user edits back into it.
Imports System.Threading
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.MsgBoxResult


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the device for writing and returns True only if the single reply byte equals
    ''' Freigabe_Schluessel; any other byte or any exception yields False.
    ''' </summary>
    Function G_Schreibfreigabe() As Boolean
        Try
            ' Earlier leftovers are dropped so the ReadByte below sees only the reply to this
            ' request.
            SP.DiscardInBuffer()
            'Schreibfreigabe senden
            SP.BaseStream.WriteByte(Befehl_Freigabe)
            SP.BaseStream.WriteByte(Freigabe_Schluessel)
            ' The device needs time to answer; reading too early would return an old byte or none
            ' at all.
            Sleep(GL_ZeitZwischenSendenUndEmpfangen)

            Dim Rw_Fehler As Object = SP.ReadByte
            ' Rw_Fehler is an Object, so this comparison and the concatenation in the message rely
            ' on late-bound conversion.
            If Rw_Fehler = Freigabe_Schluessel Then
                G_Schreibfreigabe = True
            Else
                MsgBox("Gerät bringt kein AA bzw 170 als Bestätigung! Zurück kam '" & Rw_Fehler & "'." & vbCrLf & "Eventuell schon initialisiert?")
                G_Schreibfreigabe = False
            End If

        Catch ex As Exception
            ' Any exception in the exchange ends up here. The log box gets the newest line
            ' prepended, so the latest message is always on top.
            MsgBox(Standardschnittstellenfehlermeldung)
            TB_Log.Text = "Fehler beim Schreiben: Geraet antwortet nicht mit AAh" & vbCrLf & TB_Log.Text
            My.Application.Log.WriteEntry(Date.Now.ToString + " Fehler beim Schreiben: Geraet antwortet nicht mit AAh")
            ' TimeoutFlag is only set here and never reset in this method, so callers that read it
            ' must clear it themselves.
            TimeoutFlag = True
            G_Schreibfreigabe = False

        End Try
    End Function
    ''' <summary>
    ''' Toggles the manual communication test panel; Busy is what actually stops G_Zyklische_Abfrage
    ''' from polling while the test runs.
    ''' </summary>
    Private Sub CB_Komtest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Komtest.CheckedChanged
        'Sicherheitsabfragen, um ungewollte Komtests zu verhindern
        If CB_Komtest.Checked = True And Verbunden = True Then
            ' The panel is enabled only when a device is connected; with no connection the box can
            ' be checked but the panel stays disabled and Busy stays False.
            P_Komtest.Enabled = True
            MsgBox("Achtung! Arbeiten hier können zu unvorhersehbaren Ergebnissen führen. " & vbCrLf & "Nur zu Testzwecken benutzen. Die normale Kommunikation wird gestört")
            Busy = True
        End If

        ' Unchecking in either state re-enables cyclic polling by clearing Busy.
        If CB_Komtest.Checked = True And Verbunden = False Then
            P_Komtest.Enabled = False
            Busy = False
        End If

        If CB_Komtest.Checked = False Then
            P_Komtest.Enabled = False
            Busy = False
        End If

    End Sub

    ''' <summary>
    ''' Each tick first runs the poll or port watch, then checks how many FTDI devices are attached.
    ''' </summary>
    Private Sub myTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myTimer.Tick
        G_Zyklische_Abfrage()
        ' FT_Device_Count is read after this call; if the call fails the device-count check is
        ' skipped for this tick.
        FT_Status = GetFTDeviceCount()

        If FT_Status <> FT_OK Then
            Exit Sub
        End If

        ' MehrAlsEinUSBGeraet makes the warning appear once, for example on the tick when the
        ' count goes from 1 to 2, and it stays silent on later ticks until the count drops below 2
        ' again.
        If FT_Device_Count > 1 Then
            If MehrAlsEinUSBGeraet = False Then
                MehrAlsEinUSBGeraet = True
                MsgBox("Mehr als ein USB-Gerät mit FTDI-Chip angeschlossen. Ordnungsgemässe Funktion kann nicht gewährleistet werden")
            End If
        End If
        If FT_Device_Count < 2 Then
            MehrAlsEinUSBGeraet = False
        End If
    End Sub
    ''' <summary>
    ''' Does one of three things depending on state: poll live values when connected and not Busy,
    ''' check whether the selected port still exists and can be opened when disconnected, or start
    ''' an automatic port search when the selected port has vanished.
    ''' </summary>
    Sub G_Zyklische_Abfrage()
        Try
            Dim OK_fuer_Abfrage As Boolean = False
            Dim ComNichtDa As Boolean = False

            ' Busy is True during writes and communication tests, so polling then would interleave
            ' bytes with those exchanges.
            If S_Geraet_connected.Checked = True And Busy = False Then
                SP.DiscardInBuffer()
                SP.Write(Chr(Befehl_Abfrage))

                Thread.Sleep(GL_ZeitZwischenSendenUndEmpfangen)
                ' The first reply byte is read and dropped before G_RT_Werte_lesen reads the
                ' actual values.
                SP.ReadByte()
                G_RT_Werte_lesen()

            End If

            ' While the user has the COM drop-down open, the scan is skipped; ComNichtDa then
            ' stays False, so the automatic search below is skipped too.
            If S_Geraet_connected.Checked = False And CB_Com.DroppedDown = False Then

                Try
                    ' ComNichtDa is set True for each name that does not match and False on the
                    ' match, after which the loop exits; so it ends True only if the selected port
                    ' is absent, and stays False if the port list is empty.
                    For Each COM In My.Computer.Ports.SerialPortNames
                        If CB_Com.SelectedItem = COM Then
                            ComNichtDa = False
                            Try
                                SP.PortName = COM
                                ' A trial open and close tells whether the port is free; if
                                ' another program holds it, the open throws and the connect button
                                ' stays disabled.
                                SP.Open()
                                SP.Close()
                                OK_fuer_Abfrage = True
                            Catch ex As Exception

                                OK_fuer_Abfrage = False
                            End Try
                            Exit For
                        Else
                            ComNichtDa = True
                        End If
                    Next
                    ' Controls are enabled only when the port was found and could be opened; every
                    ' other case disables them.
                    If ComNichtDa = False And OK_fuer_Abfrage = True Then
                        If CB_Com.Enabled = False Then
                            CB_Com.Enabled = True
                        End If
                        BConnect.Enabled = True
                    Else
                        If CB_Com.Enabled = True Then
                            CB_Com.Enabled = False
                        End If
                        BConnect.Enabled = False
                    End If
                Catch ex As Exception

                End Try
            End If

            ' Runs only when the selected port was not in the list, which points to a new or
            ' re-plugged adapter.
            If S_Geraet_connected.Checked = False And ComNichtDa = True Then

                Try

                    GetFTDeviceCount()
                    If FT_Device_Count = 1 Then

                        ' With exactly one FTDI device present, the count is re-checked after 1.5
                        ' s so that a device still being enumerated or just unplugged does not
                        ' trigger a search; this pause blocks the tick.
                        Sleep(1500)

                        GetFTDeviceCount()
                        If FT_Device_Count = 1 Then 'Nur wenn nach Wartezeit immer noch eins da ist, werden die Com Ports durchsucht
                            DroppDown = False
                            ' DroppDown is a shared field reset before the call and passed as the
                            ' first argument.
                            Com_SucheCOMs(DroppDown, False)
                        End If
                    End If

                Catch ex As Exception

                End Try


            End If


        Catch ex As Exception
            ' Any failure while polling is treated as a lost device: the line is closed (disposed
            ' if closing throws), the form is put into the disconnected state and the event is
            ' logged.
            Try
                SP.Close()
            Catch ex2 As Exception
                SP.Dispose()
            End Try

            G_Disconnect()
            CB_Com.Enabled = False
            BConnect.Enabled = False
            S_Geraet_connected.Checked = False
            TB_Log.Text = "Geraet antwortet nicht" & vbCrLf & TB_Log.Text
            My.Application.Log.WriteEntry(Date.Now.ToString + " Geraet antwortet nicht")
        End Try
    End Sub

    ''' <summary>
    ''' The success line is logged once Phys_Vergleich returns, whatever differences it reported in
    ''' message boxes.
    ''' </summary>
    Private Sub B_Phys_Vergleich_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Phys_Vergleich.Click
        Phys_Vergleich()
        TB_Log.Text = "Parameter aus Datei " & SaveDataPath & " und dem Gerät erfogreich verglichen" & vbCrLf & TB_Log.Text
        My.Application.Log.WriteEntry(Date.Now.ToString + " Parameter aus Datei " & SaveDataPath & " und dem Gerät erfogreich verglichen")
    End Sub
    ''' <summary>
    ''' Reads the parameter count and all values from the device, then compares the Wert column of
    ''' ViewGeraet and ViewFile row by row.
    ''' </summary>
    Sub Phys_Vergleich()

        Try
            SP.DiscardInBuffer()
        Catch ex As Exception

        End Try
        ' Row 0 holds the parameter count; a mismatch with the file only warns and the comparison
        ' still runs with the device count.
        G_Parameterzeilen = G_Zeichenlesen(0)
        If G_Parameterzeilen <> D_Parameterzeilen Then
            MsgBox("Zahl der Parameter im Gerät ist " & G_Parameterzeilen & "!! In Datei steht " & D_Parameterzeilen)
        End If
        G_Komplettlesen()

        'Parameter miteinander vergleichen

        If S_RW_Fehler.Checked = True Then 'Brechnungsverdächtiger Wert in Datei eingetragen
            ' When a suspicious value was flagged during reading, the device is disconnected and
            ' PPZ is taken off the device tab instead of comparing.
            G_Disconnect()
            TP_Geraet.Controls.Remove(PPZ)
            S_RW_Fehler.Checked = False
        Else ' kein kritischer Wert gibt es im Parameterarray
            ' The view must be filled before the loop, because the loop reads ViewGeraet by row
            ' position.
            P_WerteFuellen(G_Parameterzeilen)

            Try
                TSPB_Buffer.Maximum = G_Parameterzeilen
                TSPB_Buffer.Value = 0
                For i As Integer = 0 To G_Parameterzeilen - 1
                    ' Both views are indexed with the device count; if the file view has fewer
                    ' rows, Item throws and the catch shows the read-error message.
                    If Not ViewGeraet.Item(i).Item("Wert") = ViewFile.Item(i).Item("Wert") Then
                        MsgBox(ViewFile.Item(i).Item("Para_Name") & " = " & ViewFile.Item(i).Item("Wert") & " in Datei ist unterschiedlich zu dem Wert im Gerät = " & ViewGeraet.Item(i).Item("Wert"))
                    End If
                    TSPB_Buffer.Increment(1)
                Next
                TSPB_Buffer.Value = 0
            Catch ex As Exception
                MsgBox("Fehler beim Lesen im Gerät aufgetreten")
            End Try


        End If

    End Sub

    Private Sub B_D_insGeraet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        D_insGeraet()


    End Sub

    ''' <summary>
    ''' Writes the file into the device and then reads everything back and compares it, so any row
    ''' that did not take shows up as a mismatch message.
    ''' </summary>
    Private Sub B_D_InsGeraet_und_Verify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_D_InsGeraet_und_Verify.Click
        D_insGeraet()
        Phys_Vergleich()
        TB_Log.Text = "Parameter aus Datei " & SaveDataPath & " ins Gerät geschrieben und verifiziert" & vbCrLf & TB_Log.Text
        My.Application.Log.WriteEntry(Date.Now.ToString + " Parameter aus Datei " & SaveDataPath & " ins Gerät geschrieben und verifiziert")
    End Sub
    ''' <summary>
    ''' Copies the file's Wert column into the device, starting at row 8; rows 0 to 7, including the
    ''' count in row 0, are never written.
    ''' </summary>
    Sub D_insGeraet()
        Try
            SP.DiscardInBuffer()
        Catch ex As Exception

        End Try
        G_Parameterzeilen = G_Zeichenlesen(0)
        If G_Parameterzeilen <> D_Parameterzeilen Then
            MsgBox("Zahl der Parameter im Gerät ist " & G_Parameterzeilen & "!! In Datei steht " & D_Parameterzeilen)
        End If


        Try
            ' Set before the write enable so the timer poll cannot send its query between these
            ' bytes; it is cleared after the Try, so an exception still releases it.
            Busy = True
            If G_Schreibfreigabe() = True Then

                TSPB_Buffer.Maximum = G_Parameterzeilen
                TSPB_Buffer.Value = 0
                For i As Integer = 8 To G_Parameterzeilen - 1

                    ' CByte throws for values outside 0 to 255 or non-numeric text, which aborts
                    ' the remaining rows and shows the write-error message.
                    G_Zeichenschreiben(i, CByte(ViewFile.Item(i).Item("Wert")))
                    TSPB_Buffer.Increment(1)

                Next

                TSPB_Buffer.Value = 0
            End If
            ' The enable sequence is sent a second time after the loop, also when the first enable
            ' returned False.
            G_Schreibfreigabe()

        Catch ex As Exception
            MsgBox("Fehler beim Schreiben ins Gerät aufgetreten")
        End Try
        Busy = False

    End Sub

    ''' <summary>
    ''' Makes the passed view the detail view; the NUD handlers then edit that same DataView object,
    ''' so edits reach ViewFile or ViewGeraet depending on which refresh ran last.
    ''' </summary>
    Private Sub G_Parameter_ausfuehrlich(ByVal ZwischenView As DataView)

        Try
            ViewAusf = ZwischenView
            ' The row count is taken from position 0 before the sort is applied, so it depends on
            ' the view's order at entry.
            Dim Zeilen As Integer = CInt(ViewAusf.Item(0).Item("Wert"))

            ' Sorting by ID makes row positions match the fixed indexes used by the NUD handlers,
            ' for example NUD_I12 editing position 12.
            ViewAusf.Sort = "ID"
            ViewAusf.RowStateFilter = DataViewRowState.CurrentRows

            P_Grenzwert_Check(ViewAusf, Zeilen)
            NUDs_MinMax_zurücksetzen()
            P_WerteFuellen(Zeilen)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the file parameters in detail and switches to the file tab unless its detailed tab is
    ''' already open.
    ''' </summary>
    Sub G_Parameter_Datei_refresh()
        If TC1.SelectedIndex = 0 Then
            ' Adding PPZ here moves it from whatever tab held it before, since a control has only
            ' one parent.
            TP_Datei.Controls.Add(PPZ)
        End If

        G_Parameter_ausfuehrlich(ViewFile)
        If TC1.SelectedTab.Name <> "TP_Datei_Ausf" Then
            TC1.SelectedTab = TP_Datei
        End If
    End Sub
    Sub G_Parameter_Geraet_refresh()
        If TC1.SelectedIndex = 0 Then
            TP_Geraet.Controls.Add(PPZ)
        End If

        ' Without loaded device data, only the tab and PPZ are switched and the view is not
        ' filled.
        If S_Geraet_geladen.Checked = True Then
            G_Parameter_ausfuehrlich(ViewGeraet)
        End If

        If TC1.SelectedTab.Name <> "TP_Geraet_Ausf" Then
            TC1.SelectedTab = TP_Geraet
        End If
    End Sub

    ''' <summary>
    ''' Converts a raw byte to a display value by a formula code; a code matching none of the
    ''' branches leaves the result at 0.
    ''' </summary>
    Function P_WertUmrechnen(ByVal Wert As Byte, ByVal FunktionsString As String) As Double
        Dim falt, fneu As Double

        ' Only the "na" check ignores case; the prefixes below are matched case-sensitively.
        If LCase(FunktionsString) = "na" Then
            P_WertUmrechnen = Wert
            Exit Function
        End If

        ' Commas become dots so both decimal separators parse under invariant culture: "fx0,5"
        ' with Wert 37 gives 37 * 0.5 = 18.5, rounded to one decimal.
        If FunktionsString.StartsWith("fx") Then
            FunktionsString = FunktionsString.Replace(",", ".")
            falt = Convert.ToDouble(FunktionsString.Substring(2), System.Globalization.NumberFormatInfo.InvariantInfo)
            P_WertUmrechnen = Math.Round(Wert * falt, 1)
            Exit Function
        End If
        If FunktionsString.StartsWith("fz") Then
            FunktionsString = FunktionsString.Replace(",", ".")
            fneu = Convert.ToDouble(FunktionsString.Substring(2), System.Globalization.NumberFormatInfo.InvariantInfo)
            ' Unlike the other branches, this one is not rounded and scales by the cell count:
            ' "fz0.1" with Wert 40 and zellen 3 gives 40 * 0.1 * 3, about 12.
            P_WertUmrechnen = Wert * fneu * zellen
            Exit Function
        End If

        If FunktionsString.StartsWith("fa") Then
            ' The code is factor and offset split at ";": "fa0,25;3.8" with Wert 10 gives 10 *
            ' 0.25 + 3.8 = 6.3, rounded to two decimals; without a ";" fArray(1) throws.
            Dim fArray As Array = Split(FunktionsString, ";")
            Dim fa As Double
            Dim fa_kons As Double 'oder ga z.B. b=b*0.25+3.8 dann muesste das so aussehen "fa0,25;3.8"
            Dim falt_string As Object = fArray(0).Replace(",", ".")
            Dim fa_kons_string As Object = fArray(1).Replace(",", ".")

            fa = Convert.ToDouble(falt_string.Substring(2), System.Globalization.NumberFormatInfo.InvariantInfo)
            fa_kons = Convert.ToDouble(fa_kons_string, System.Globalization.NumberFormatInfo.InvariantInfo)
            P_WertUmrechnen = Math.Round(Wert * fa + fa_kons, 2)
            Exit Function
        End If
        ' Fixed formula per cell: Wert 100 with zellen 4 gives (0.5 + 1.8) * 4 = 9.2.
        If FunktionsString = "fUa_max" Then
            P_WertUmrechnen = ((Wert * 0.005) + 1.8) * zellen


            Exit Function
        End If

    End Function


    ''' <summary>
    ''' Writes the new value into row 12 only when it differs, so an unchanged value does not modify
    ''' the row, then updates the text box and label of that row.
    ''' </summary>
    Private Sub NUD_I12_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I12.ValueChanged
        If Not ViewAusf.Item(12).Item("Wert") = NUD_I12.Value Then
            ViewAusf.Item(12).Item("Wert") = NUD_I12.Value
        End If
        P_WerteRefresh(12, NUD_I12, TB_I12, L_I12)
    End Sub


    Private Sub NUD_I13_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I13.ValueChanged
        If Not ViewAusf.Item(13).Item("Wert") = NUD_I13.Value Then
            ViewAusf.Item(13).Item("Wert") = NUD_I13.Value
        End If
        P_WerteRefresh(13, NUD_I13, TB_I13, L_I13)
    End Sub

    Private Sub NUD_I14_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I14.ValueChanged
        If Not ViewAusf.Item(14).Item("Wert") = NUD_I14.Value Then
            ViewAusf.Item(14).Item("Wert") = NUD_I14.Value
        End If
        P_WerteRefresh(14, NUD_I14, TB_I14, L_I14)
    End Sub

    Private Sub NUD_I15_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I15.ValueChanged
        If Not ViewAusf.Item(15).Item("Wert") = NUD_I15.Value Then
            ViewAusf.Item(15).Item("Wert") = NUD_I15.Value
        End If
        P_WerteRefresh(15, NUD_I15, TB_I15, L_I15)
    End Sub

    Private Sub NUD_I16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I16.ValueChanged
        If Not ViewAusf.Item(16).Item("Wert") = NUD_I16.Value Then
            ViewAusf.Item(16).Item("Wert") = NUD_I16.Value
        End If
        P_WerteRefresh(16, NUD_I16, TB_I16, L_I16)
    End Sub

    Private Sub NUD_I17_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I17.ValueChanged
        If Not ViewAusf.Item(17).Item("Wert") = NUD_I17.Value Then
            ViewAusf.Item(17).Item("Wert") = NUD_I17.Value
        End If
        P_WerteRefresh(17, NUD_I17, TB_I17, L_I17)
    End Sub

    Private Sub NUD_I18_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I18.ValueChanged
        If Not ViewAusf.Item(18).Item("Wert") = NUD_I18.Value Then
            ViewAusf.Item(18).Item("Wert") = NUD_I18.Value
        End If
        P_WerteRefresh(18, NUD_I18, TB_I18, L_I18)
    End Sub
    Private Sub NUD_I20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I20.ValueChanged
        If Not ViewAusf.Item(20).Item("Wert") = NUD_I20.Value Then
            ViewAusf.Item(20).Item("Wert") = NUD_I20.Value
        End If
        P_WerteRefresh(20, NUD_I20, TB_I20, L_I20)
    End Sub
    Private Sub NUD_I21_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I21.ValueChanged
        If Not ViewAusf.Item(21).Item("Wert") = NUD_I21.Value Then
            ViewAusf.Item(21).Item("Wert") = NUD_I21.Value
        End If
        P_WerteRefresh(21, NUD_I21, TB_I21, L_I21)
    End Sub
    Private Sub NUD_I22_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I22.ValueChanged
        If Not ViewAusf.Item(22).Item("Wert") = NUD_I22.Value Then
            ViewAusf.Item(22).Item("Wert") = NUD_I22.Value
        End If
        P_WerteRefresh(22, NUD_I22, TB_I22, L_I22)
    End Sub
    Private Sub NUD_I23_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I23.ValueChanged
        If Not ViewAusf.Item(23).Item("Wert") = NUD_I23.Value Then
            ViewAusf.Item(23).Item("Wert") = NUD_I23.Value
        End If
        P_WerteRefresh(23, NUD_I23, TB_I23, L_I23)
    End Sub
    Private Sub NUD_I24_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I24.ValueChanged
        If Not ViewAusf.Item(24).Item("Wert") = NUD_I24.Value Then
            ViewAusf.Item(24).Item("Wert") = NUD_I24.Value
        End If
        P_WerteRefresh(24, NUD_I24, TB_I24, L_I24)
    End Sub
    Private Sub NUD_I25_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I25.ValueChanged
        If Not ViewAusf.Item(25).Item("Wert") = NUD_I25.Value Then
            ViewAusf.Item(25).Item("Wert") = NUD_I25.Value
        End If
        P_WerteRefresh(25, NUD_I25, TB_I25, L_I25)
    End Sub
    Private Sub NUD_I26_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I26.ValueChanged
        If Not ViewAusf.Item(26).Item("Wert") = NUD_I26.Value Then
            ViewAusf.Item(26).Item("Wert") = NUD_I26.Value
        End If
        P_WerteRefresh(26, NUD_I26, TB_I26, L_I26)
    End Sub
    Private Sub NUD_I27_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I27.ValueChanged
        If Not ViewAusf.Item(27).Item("Wert") = NUD_I27.Value Then
            ViewAusf.Item(27).Item("Wert") = NUD_I27.Value
        End If
        P_WerteRefresh(27, NUD_I27, TB_I27, L_I27)
    End Sub

    ''' <summary>
    ''' Row 29 drives zellen, which the "fz" and "fUa_max" formulas multiply by, so instead of
    ''' refreshing a single row all rows are refilled.
    ''' </summary>
    Private Sub NUD_I29_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I29.ValueChanged
        If Not ViewAusf.Item(29).Item("Wert") = NUD_I29.Value Then
            ViewAusf.Item(29).Item("Wert") = NUD_I29.Value
        End If
        ' Convert.ToByte rounds fractions and throws for values above 255.
        zellen = Convert.ToByte(NUD_I29.Value)
        P_WerteFuellen(CInt(ViewAusf.Item(0).Item("Wert")))
    End Sub
    Private Sub NUD_I30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I30.ValueChanged
        If Not ViewAusf.Item(30).Item("Wert") = NUD_I30.Value Then
            ViewAusf.Item(30).Item("Wert") = NUD_I30.Value
        End If
        P_WerteRefresh(30, NUD_I30, TB_I30, L_I30)
    End Sub
    Private Sub NUD_I31_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I31.ValueChanged
        If Not ViewAusf.Item(31).Item("Wert") = NUD_I31.Value Then
            ViewAusf.Item(31).Item("Wert") = NUD_I31.Value
        End If
        P_WerteRefresh(31, NUD_I31, TB_I31, L_I31)
    End Sub

    Private Sub NUD_I32_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_I32.ValueChanged
        If Not ViewAusf.Item(32).Item("Wert") = NUD_I32.Value Then
            ViewAusf.Item(32).Item("Wert") = NUD_I32.Value
        End If
        P_WerteRefresh(32, NUD_I32, TB_I32, L_I32)
    End Sub



    ''' <summary>
    ''' Row ID 100 holds the comment text; the filter narrows the view to that one row so position 0
    ''' addresses it.
    ''' </summary>
    Private Sub TB_comment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_comment.TextChanged
        ViewAusf.RowFilter = "ID = '100'"
        If Not ViewAusf.Item(0).Item("Wert") = TB_comment.Text Then
            ViewAusf.Item(0).Item("Wert") = TB_comment.Text
        End If
        ViewAusfComment = TB_comment.Text

        P_CommentRefresh(TB_comment, ViewAusfComment, ViewAusfKommentar)
        ' The filter has to be cleared again, otherwise the NUD handlers would index a one-row
        ' view and fail.
        ViewAusf.RowFilter = ""
    End Sub

    Private Sub RB_Bin_sammel0_Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Bin_sammel0.Click
        ' A click toggles Sammel(0). A RadioButton cannot be unchecked by clicking, so Checked is
        ' set by hand here.
        If Sammel(0) = False Then
            Sammel(0) = True
            RB_Bin_sammel0.Checked = True
        ElseIf Sammel(0) = True Then
            Sammel(0) = False
            RB_Bin_sammel0.Checked = False
        End If
        ' Recomputes the bit values from Sammel; the file and device bits are only compared when
        ' both sides are loaded.
        Bin_Werte_aktualisieren()
        If S_Geraet_geladen.Checked = True And S_Datei_geladen.Checked = True Then
            P_WerteRefresh_Bits()

        End If
    End Sub

End Class
