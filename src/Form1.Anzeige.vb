' Builds the parameter view of the form. It compares the value each row holds in the file view
' (ViewFile) with the value the same row holds in the device view (ViewGeraet), and colours
' mismatches PeachPuff. It also shows a range-limited value of the ViewAusf row, converted to its
' unit, with a tooltip. Depending on a numeric access level, it hides or disables inputs, bit
' controls and tab pages. The level methods first reset every control to visible or enabled and
' then narrow it down, so they can be called again whenever the level changes. Errors in the
' refresh and level methods end in a message box rather than propagating.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks each flag bit of row 19 (eight bits, P_Sammel0..7) and of row 28 (low four bits,
    ''' P_Modus0..3) separately, by masking both values with the same power of two. A panel turns
    ''' PeachPuff when its bit differs and goes back to Control when it matches, so a call always
    ''' clears earlier highlights. Unlike Wert_Datei_Geraet_Unterschiedlich, this method does not
    ''' look at the loaded checkboxes.
    ''' </summary>
    Private Sub P_WerteRefresh_Bits()
        ' aktualisierung der Bits
        '
        '
        If (ViewFile(19)("Wert") And 1) <> (ViewGeraet(19)("Wert") And 1) Then
            P_Sammel0.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel0.BackColor = SystemColors.Control
        End If
        If (ViewFile(19)("Wert") And 2) <> (ViewGeraet(19)("Wert") And 2) Then
            P_Sammel1.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel1.BackColor = SystemColors.Control
        End If
        If (ViewFile(19)("Wert") And 4) <> (ViewGeraet(19)("Wert") And 4) Then
            P_Sammel2.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel2.BackColor = SystemColors.Control
        End If
        If (ViewFile(19)("Wert") And 8) <> (ViewGeraet(19)("Wert") And 8) Then
            P_Sammel3.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel3.BackColor = SystemColors.Control
        End If
        If (ViewFile(19)("Wert") And 16) <> (ViewGeraet(19)("Wert") And 16) Then
            P_Sammel4.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel4.BackColor = SystemColors.Control
        End If
        If (ViewFile(19)("Wert") And 32) <> (ViewGeraet(19)("Wert") And 32) Then
            P_Sammel5.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel5.BackColor = SystemColors.Control
        End If
        If (ViewFile(19)("Wert") And 64) <> (ViewGeraet(19)("Wert") And 64) Then
            P_Sammel6.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel6.BackColor = SystemColors.Control
        End If
        If (ViewFile(19)("Wert") And 128) <> (ViewGeraet(19)("Wert") And 128) Then
            P_Sammel7.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Sammel7.BackColor = SystemColors.Control
        End If
        ' Row 28 uses only masks 1, 2, 4 and 8, so higher bits of its value never affect any
        ' panel.
        If (ViewFile(28)("Wert") And 1) <> (ViewGeraet(28)("Wert") And 1) Then
            P_Modus0.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Modus0.BackColor = SystemColors.Control
        End If
        If (ViewFile(28)("Wert") And 2) <> (ViewGeraet(28)("Wert") And 2) Then
            P_Modus1.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Modus1.BackColor = SystemColors.Control
        End If
        If (ViewFile(28)("Wert") And 4) <> (ViewGeraet(28)("Wert") And 4) Then
            P_Modus2.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Modus2.BackColor = SystemColors.Control
        End If
        If (ViewFile(28)("Wert") And 8) <> (ViewGeraet(28)("Wert") And 8) Then
            P_Modus3.BackColor = System.Drawing.Color.PeachPuff
        Else
            P_Modus3.BackColor = SystemColors.Control
        End If

    End Sub

    ''' <summary>
    ''' Fills the input set for row n of ViewAusf: the NumericUpDown holds the raw byte, and the
    ''' TextBox shows the converted value and unit. Both get the difference colour, and the row's
    ''' comment appears as a tooltip on the TextBox and the Label.
    ''' </summary>
    Private Sub P_WerteRefresh(ByVal n As Integer, ByVal NUD_wert As NumericUpDown, ByVal TB_Wert As TextBox, ByVal L_Text As Label)

        ' In ViewAusf, NumericUpDown aktuallisieren
        Try

            ' NumericUpDown throws when a value is outside its current range, so the range is
            ' first opened to one byte, 0..255. The row's limits are set after the value.
            NUD_wert.Minimum = 0
            NUD_wert.Maximum = 255
            ' "Wert" must fit the opened 0..255 range at this point; a value outside it throws and
            ' lands in the message box, leaving the remaining steps undone.
            NUD_wert.Value = ViewAusf(n)("Wert")

            ' A limit of "na" means the row has none, and the control keeps the opened bound of 0
            ' or 255 on that side.
            If ViewAusf(n)("WMIN") <> "na" Then
                NUD_wert.Minimum = ViewAusf(n)("WMIN")
            End If

            If ViewAusf(n)("WMAX") <> "na" Then
                NUD_wert.Maximum = ViewAusf(n)("WMAX")
            End If
            ' Both controls go back to White when the values match, so the colour always reflects
            ' the latest comparison.
            If Wert_Datei_Geraet_Unterschiedlich(n) = True Then
                NUD_wert.BackColor = System.Drawing.Color.PeachPuff
                TB_Wert.BackColor = System.Drawing.Color.PeachPuff
            Else
                NUD_wert.BackColor = System.Drawing.Color.White
                TB_Wert.BackColor = System.Drawing.Color.White
            End If

            ' CByte works because the control's range never goes beyond 0..255. The text is the
            ' converted value plus a space and the "Art" unit, for example a factor result of 12.5
            ' with unit V gives "12.5 V".
            TB_Wert.Text = P_WertUmrechnen(CByte(NUD_wert.Value), ViewAusf(n)("Umrechnungsfaktor")) & " " & ViewAusf(n)("Art")
            TT_TB_Wert.AutoPopDelay = 15000
            TT_TB_Wert.IsBalloon = True
            Dim Part As String
            ' Semicolons in the stored comment become line breaks, so "a;b" shows as two lines in
            ' the balloon tooltip.
            Part = Replace(ViewAusf(n)("Kommentar"), ";", vbCrLf)
            TT_TB_Wert.SetToolTip(TB_Wert, Part)
            TT_TB_Wert.SetToolTip(L_Text, Part)

        Catch ex As Exception
            ' Falls ein Fehler auftritt, Fehlermeldung anzeigen
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    ''' <summary>
    ''' Applies access level Level to the parameter inputs. Each row's "L" column in v is the
    ''' minimum level needed to use that row, and the per-bit *_Level fields are the minimum level
    ''' for each bit control. Everything is first made visible and enabled, and only afterwards
    ''' hidden or disabled, so raising the level restores controls that a lower level removed.
    ''' </summary>
    Private Sub Anzeige_Level_Label_aendern(ByVal v As System.Data.DataView, ByVal Level As Integer)
        Try
            NUD_I12.Visible = True
            NUD_I13.Visible = True
            NUD_I14.Visible = True
            NUD_I15.Visible = True
            NUD_I16.Visible = True
            NUD_I17.Visible = True
            NUD_I18.Visible = True
            NUD_I20.Visible = True
            NUD_I21.Visible = True
            NUD_I22.Visible = True
            NUD_I23.Visible = True
            NUD_I24.Visible = True
            NUD_I25.Visible = True
            NUD_I26.Visible = True
            NUD_I27.Visible = True
            NUD_I29.Visible = True
            NUD_I30.Visible = True
            NUD_I31.Visible = True
            NUD_I32.Visible = True

            ' Autoanzeige

            Parameteranzeige_init(v)
            ' Labels and textboxes are re-enabled after Parameteranzeige_init runs, so the level
            ' checks below decide their final state.
            L_I12.Enabled = True
            L_I13.Enabled = True
            L_I14.Enabled = True
            L_I15.Enabled = True
            L_I16.Enabled = True
            L_I17.Enabled = True
            L_I18.Enabled = True
            L_I20.Enabled = True
            L_I21.Enabled = True
            L_I22.Enabled = True
            L_I22.Enabled = True
            L_I23.Enabled = True
            L_I24.Enabled = True
            L_I25.Enabled = True
            L_I26.Enabled = True
            L_I27.Enabled = True
            L_I29.Enabled = True
            L_I30.Enabled = True
            L_I31.Enabled = True
            L_I32.Enabled = True

            TB_I12.Enabled = True
            TB_I13.Enabled = True
            TB_I14.Enabled = True
            TB_I15.Enabled = True
            TB_I16.Enabled = True
            TB_I17.Enabled = True
            TB_I18.Enabled = True
            TB_I20.Enabled = True
            TB_I21.Enabled = True
            TB_I22.Enabled = True
            TB_I23.Enabled = True
            TB_I24.Enabled = True
            TB_I25.Enabled = True
            TB_I26.Enabled = True
            TB_I27.Enabled = True
            TB_I29.Enabled = True
            TB_I30.Enabled = True
            TB_I31.Enabled = True
            TB_I32.Enabled = True
            ' Both change controls start visible and are hidden later only by row 8's level.
            GPara_aendern.Visible = True
            DPara_aendern.Visible = True


            ' The comparison operators evaluate left to right, so this reads (Sammel0_Level <=
            ' Level) = False, which means Sammel0_Level > Level, the same test the Modus lines
            ' write directly. Example: Sammel0_Level 3 with Level 2 disables the radio button and
            ' panel; with Level 3 both stay enabled.
            If Sammel0_Level <= Level = False Then RB_Bin_sammel0.Enabled = False : P_Sammel0.Enabled = False Else RB_Bin_sammel0.Enabled = True : P_Sammel0.Enabled = True
            If Sammel1_Level <= Level = False Then RB_Bin_sammel1.Enabled = False : P_Sammel1.Enabled = False Else RB_Bin_sammel1.Enabled = True : P_Sammel1.Enabled = True
            If Sammel2_Level <= Level = False Then RB_Bin_sammel2.Enabled = False : P_Sammel2.Enabled = False Else RB_Bin_sammel2.Enabled = True : P_Sammel2.Enabled = True
            If Sammel3_Level <= Level = False Then RB_Bin_sammel3.Enabled = False : P_Sammel3.Enabled = False Else RB_Bin_sammel3.Enabled = True : P_Sammel3.Enabled = True
            If Sammel4_Level <= Level = False Then RB_Bin_sammel4.Enabled = False : P_Sammel4.Enabled = False Else RB_Bin_sammel4.Enabled = True : P_Sammel4.Enabled = True
            If Sammel5_Level <= Level = False Then RB_Bin_sammel5.Enabled = False : P_Sammel5.Enabled = False Else RB_Bin_sammel5.Enabled = True : P_Sammel5.Enabled = True
            If Sammel6_Level <= Level = False Then RB_Bin_sammel6.Enabled = False : P_Sammel6.Enabled = False Else RB_Bin_sammel6.Enabled = True : P_Sammel6.Enabled = True
            If Sammel7_Level <= Level = False Then RB_Bin_sammel7.Enabled = False : P_Sammel7.Enabled = False Else RB_Bin_sammel7.Enabled = True : P_Sammel7.Enabled = True

            ' The same rule as the Sammel and Status bits: a bit is disabled only when its
            ' required level is above Level.
            If Modus0_Level > Level Then RB_Bin_modus0.Enabled = False : P_Modus0.Enabled = False Else RB_Bin_modus0.Enabled = True : P_Modus0.Enabled = True
            If Modus1_Level > Level Then RB_Bin_modus1.Enabled = False : P_Modus1.Enabled = False Else RB_Bin_modus1.Enabled = True : P_Modus1.Enabled = True
            If Modus2_Level > Level Then RB_Bin_modus2.Enabled = False : P_Modus2.Enabled = False Else RB_Bin_modus2.Enabled = True : P_Modus2.Enabled = True
            If Modus3_Level > Level Then RB_Bin_modus3.Enabled = False : P_Modus3.Enabled = False Else RB_Bin_modus3.Enabled = True : P_Modus3.Enabled = True

            If Status0_Level <= Level = False Then RB_Bin_Status0.Enabled = False : P_Status0.Enabled = False Else RB_Bin_Status0.Enabled = True : P_Status0.Enabled = True
            If Status1_Level <= Level = False Then RB_Bin_Status1.Enabled = False : P_Status1.Enabled = False Else RB_Bin_Status1.Enabled = True : P_Status1.Enabled = True
            If Status2_Level <= Level = False Then RB_Bin_Status2.Enabled = False : P_Status2.Enabled = False Else RB_Bin_Status2.Enabled = True : P_Status2.Enabled = True
            If Status3_Level <= Level = False Then RB_Bin_Status3.Enabled = False : P_Status3.Enabled = False Else RB_Bin_Status3.Enabled = True : P_Status3.Enabled = True
            If Status4_Level <= Level = False Then RB_Bin_Status4.Enabled = False : P_Status4.Enabled = False Else RB_Bin_Status4.Enabled = True : P_Status4.Enabled = True
            If Status5_Level <= Level = False Then RB_Bin_Status5.Enabled = False : P_Status5.Enabled = False Else RB_Bin_Status5.Enabled = True : P_Status5.Enabled = True
            If Status6_Level <= Level = False Then RB_Bin_Status6.Enabled = False : P_Status6.Enabled = False Else RB_Bin_Status6.Enabled = True : P_Status6.Enabled = True
            If Status7_Level <= Level = False Then RB_Bin_Status7.Enabled = False : P_Status7.Enabled = False Else RB_Bin_Status7.Enabled = True : P_Status7.Enabled = True

            ' Row 12 is locked when its "L" exceeds Level: the NumericUpDown is hidden and its
            ' label and textbox greyed out. For example, L 3 at Level 2 hides NUD_I12. Rows 19 and
            ' 28 have no such trio here; their bits are gated by the per-bit level fields above.
            If v(12)("L") <= Level = False Then
                NUD_I12.Hide()
                L_I12.Enabled = False
                TB_I12.Enabled = False
            End If
            If v(13)("L") <= Level = False Then
                NUD_I13.Hide()
                L_I13.Enabled = False
                TB_I13.Enabled = False
            End If
            If v(14)("L") <= Level = False Then
                NUD_I14.Hide()
                L_I14.Enabled = False
                TB_I14.Enabled = False
            End If
            If v(15)("L") <= Level = False Then
                NUD_I15.Hide()
                L_I15.Enabled = False
                TB_I15.Enabled = False
            End If

            If v(16)("L") <= Level = False Then
                NUD_I16.Hide()
                L_I16.Enabled = False
                TB_I16.Enabled = False
            End If

            If v(17)("L") <= Level = False Then
                NUD_I17.Hide()
                L_I17.Enabled = False
                TB_I17.Enabled = False
            End If
            If v(18)("L") <= Level = False Then
                NUD_I18.Hide()
                L_I18.Enabled = False
                TB_I18.Enabled = False
            End If
            If v(20)("L") <= Level = False Then
                NUD_I20.Hide()
                L_I20.Enabled = False
                TB_I20.Enabled = False
            End If
            If v(21)("L") <= Level = False Then
                NUD_I21.Hide()
                L_I21.Enabled = False
                TB_I21.Enabled = False
            End If
            If v(22)("L") <= Level = False Then
                NUD_I22.Hide()
                L_I22.Enabled = False
                TB_I22.Enabled = False
            End If
            If v(23)("L") <= Level = False Then
                NUD_I23.Hide()
                L_I23.Enabled = False
                TB_I23.Enabled = False
            End If

            If v(24)("L") <= Level = False Then
                NUD_I24.Hide()
                L_I24.Enabled = False
                TB_I24.Enabled = False
            End If
            If v(25)("L") <= Level = False Then
                NUD_I25.Hide()
                L_I25.Enabled = False
                TB_I25.Enabled = False
            End If
            If v(26)("L") <= Level = False Then
                NUD_I26.Hide()
                L_I26.Enabled = False
                TB_I26.Enabled = False
            End If
            If v(27)("L") <= Level = False Then
                NUD_I27.Hide()
                L_I27.Enabled = False
                TB_I27.Enabled = False
            End If
            If v(29)("L") <= Level = False Then
                NUD_I29.Hide()
                L_I29.Enabled = False
                TB_I29.Enabled = False
            End If
            If v(30)("L") <= Level = False Then
                NUD_I30.Hide()
                L_I30.Enabled = False
                TB_I30.Enabled = False
            End If
            If v(31)("L") <= Level = False Then
                NUD_I31.Hide()
                L_I31.Enabled = False
                TB_I31.Enabled = False
            End If
            If v(32)("L") <= Level = False Then
                NUD_I32.Hide()
                L_I32.Enabled = False
                TB_I32.Enabled = False
            End If
            ' Row 8's "L" controls both GPara_aendern and DPara_aendern together rather than a
            ' single input.
            If v(8)("L") <= Level = False Then
                GPara_aendern.Visible = False
                DPara_aendern.Visible = False
            End If


        Catch ex As Exception
            ' Falls ein Fehler auftritt, Fehlermeldung anzeigen
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub


    ''' <summary>
    ''' Shows or removes four tab pages by level: they are present only at exactly level 4. For a
    ''' level above 4 neither branch runs, and the tabs keep their current state.
    ''' </summary>
    Private Sub Anzeige_Level_Tabs_aendern(ByVal View_Para As System.Data.DataView, ByVal Level As Integer)
        Try


            ' Below level 4, the four pages are taken out of TC1 without being discarded, so a
            ' later call at level 4 can add the same instances back.
            If Level < 4 Then
                NUD_Umschalt_auf_Gross(False)
                TC1.TabPages.Remove(TP_Geraet_Ausf)
                TC1.TabPages.Remove(TP_Datei_Ausf)
                TC1.TabPages.Remove(TP_Komm1)
                TC1.TabPages.Remove(TP_Komm2)
            End If
            ' Removing before adding ensures each page appears only once however often this runs,
            ' and puts the four pages at the end of TC1 in this fixed order.
            If Level = 4 Then
                NUD_Umschalt_auf_Gross(True)
                TC1.TabPages.Remove(TP_Geraet_Ausf)
                TC1.TabPages.Remove(TP_Datei_Ausf)
                TC1.TabPages.Remove(TP_Komm1)
                TC1.TabPages.Remove(TP_Komm2)
                TC1.TabPages.Add(TP_Geraet_Ausf)
                TC1.TabPages.Add(TP_Datei_Ausf)
                TC1.TabPages.Add(TP_Komm1)
                TC1.TabPages.Add(TP_Komm2)

            End If

        Catch ex As Exception
            ' Falls ein Fehler auftritt, Fehlermeldung anzeigen
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Shows Wert as plain text in TB_comment and sets the comment as its balloon tooltip, with
    ''' semicolons turned into line breaks. Any exception is swallowed without a message, unlike the
    ''' other refresh methods.
    ''' </summary>
    Private Sub P_CommentRefresh(ByVal TB_comment As TextBox, ByVal Wert As String, ByVal comment As String)
        Try


            TB_comment.Text = Wert
            TT_TB_comment.AutoPopDelay = 15000
            TT_TB_comment.IsBalloon = True
            Dim Part As String
            Part = Replace(comment, ";", vbCrLf)
            TT_TB_comment.SetToolTip(TB_comment, Part)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when row n has a different "Wert" in the file view than in the device view
    ''' and both the file and device checkboxes are checked. Until both sources are loaded, nothing
    ''' is reported as different.
    ''' </summary>
    Public Function Wert_Datei_Geraet_Unterschiedlich(ByVal n As Integer) As Boolean
        Try
            ' Comparisons bind tighter than And, so this is (value differs) And fileLoaded And
            ' deviceLoaded. VB's And does not short-circuit, so the value comparison runs even
            ' when a checkbox is unchecked.
            If ViewFile(n)("Wert") <> ViewGeraet(n)("Wert") And S_Datei_geladen.Checked And S_Geraet_geladen.Checked Then Return True Else Return False
        Catch ex As Exception
            ' A failing lookup or comparison, such as an index outside the views, counts as "not
            ' different", so the caller's controls stay White.
            Return False
        End Try
    End Function


End Class
