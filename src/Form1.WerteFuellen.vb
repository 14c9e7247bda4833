Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the byte indicators, tooltips, parameter fields and comment line from ViewAusf.
    ''' Parameterzeilen decides whether rows 30 to 32 are filled.
    ''' </summary>
    Sub P_WerteFuellen(ByVal Parameterzeilen As Integer)
        'im Sub WerteRefresh (und MatrixFuellen) werden alle ausgefüllt, die unabhängig sind, sowie die Kommentarzeile. Hier  nur noch die von z.B. Log abhängigen
        ' 18.3.2015: Die Zeilen auskommentieren, die jetzt in Form1.Query_Alle_Statusmeldungen stehen.
        '19.03.2015: All dies wieder aktivieren, da db oben im Moment nicht eingelesen wird.
        Try
            ' ViewAusf(n) reads by position in the current view, so this needs an empty RowFilter;
            ' it expects row position 19 to hold the collective-fault byte.
            SammelByte = ViewAusf(19).Item("Wert")  'ist 19
            ' Bit i of the byte maps to Sammel(i). For example, 5 (binary 00000101) sets Sammel(0)
            ' and Sammel(2) and clears the other six.
            If (SammelByte And 1) > 0 Then Sammel(0) = True Else Sammel(0) = False
            If (SammelByte And 2) > 0 Then Sammel(1) = True Else Sammel(1) = False
            If (SammelByte And 4) > 0 Then Sammel(2) = True Else Sammel(2) = False
            If (SammelByte And 8) > 0 Then Sammel(3) = True Else Sammel(3) = False
            If (SammelByte And 16) > 0 Then Sammel(4) = True Else Sammel(4) = False
            If (SammelByte And 32) > 0 Then Sammel(5) = True Else Sammel(5) = False
            If (SammelByte And 64) > 0 Then Sammel(6) = True Else Sammel(6) = False
            If (SammelByte And 128) > 0 Then Sammel(7) = True Else Sammel(7) = False

            RB_Bin_sammel0.Checked = Sammel(0)
            RB_Bin_sammel1.Checked = Sammel(1)
            RB_Bin_sammel2.Checked = Sammel(2)
            RB_Bin_sammel3.Checked = Sammel(3)
            RB_Bin_sammel4.Checked = Sammel(4)
            RB_Bin_sammel5.Checked = Sammel(5)
            RB_Bin_sammel6.Checked = Sammel(6)
            RB_Bin_sammel7.Checked = Sammel(7)

            ' The bit refresh runs only when both the device and the file are loaded.
            If S_Geraet_geladen.Checked And S_Datei_geladen.Checked Then P_WerteRefresh_Bits()  'immer aufrufen, falls eine Matrix aktiviert ist. Leider
            'passiert dabei auch noch nicht mal bei S_Geraet_geladen.Checked, ob überhaupt Matrix ... Fehler ist drin, wenn er nur das Gerät hat

            TT_Sammel.IsBalloon = True
            ' 15000 ms keeps each balloon visible for 15 seconds.
            TT_Sammel.AutoPopDelay = 15000
            ' A '#' in the comment becomes a line break. The ';' separates the texts for bits 0 to
            ' 7, so a text cannot contain ';' itself.
            SammelTooltipkommentar = Replace(ViewAusf(19).Item("Kommentar"), "#", vbNewLine)
            Sammeltooltip_Array = Split(SammelTooltipkommentar, ";") 'erzeugt ein Array
            ' This only warns. With fewer than eight entries the missing texts stay empty. Entries
            ' beyond the eighth are ignored.
            If Sammeltooltip_Array.Length <> 8 Then MsgBox("Fehler in Datensatz: Kommentare zu den Sammelstörmeldungen stimmen möglicherweise nicht.")
            If Sammeltooltip_Array.Length < 8 Then Sammeltooltip_Array = Split(SammelTooltipkommentar & ";;;;;;;", ";")
            TT_Sammel.SetToolTip(P_Sammel0, Sammeltooltip_Array(0))
            TT_Sammel.SetToolTip(P_Sammel1, Sammeltooltip_Array(1))
            TT_Sammel.SetToolTip(P_Sammel2, Sammeltooltip_Array(2))
            TT_Sammel.SetToolTip(P_Sammel3, Sammeltooltip_Array(3))
            TT_Sammel.SetToolTip(P_Sammel4, Sammeltooltip_Array(4))
            TT_Sammel.SetToolTip(P_Sammel5, Sammeltooltip_Array(5))
            TT_Sammel.SetToolTip(P_Sammel6, Sammeltooltip_Array(6))
            TT_Sammel.SetToolTip(P_Sammel7, Sammeltooltip_Array(7))
            TT_Sammel.SetToolTip(RB_Bin_sammel0, Sammeltooltip_Array(0))
            TT_Sammel.SetToolTip(RB_Bin_sammel1, Sammeltooltip_Array(1))
            TT_Sammel.SetToolTip(RB_Bin_sammel2, Sammeltooltip_Array(2))
            TT_Sammel.SetToolTip(RB_Bin_sammel3, Sammeltooltip_Array(3))
            TT_Sammel.SetToolTip(RB_Bin_sammel4, Sammeltooltip_Array(4))
            TT_Sammel.SetToolTip(RB_Bin_sammel5, Sammeltooltip_Array(5))
            TT_Sammel.SetToolTip(RB_Bin_sammel6, Sammeltooltip_Array(6))
            TT_Sammel.SetToolTip(RB_Bin_sammel7, Sammeltooltip_Array(7))

            ModusByte = ViewAusf(28).Item("Wert")
            If (ModusByte And 1) > 0 Then Modus(0) = True Else Modus(0) = False
            If (ModusByte And 2) > 0 Then Modus(1) = True Else Modus(1) = False
            If (ModusByte And 4) > 0 Then Modus(2) = True Else Modus(2) = False
            If (ModusByte And 8) > 0 Then Modus(3) = True Else Modus(3) = False
            If (ModusByte And 16) > 0 Then Modus(4) = True Else Modus(4) = False
            If (ModusByte And 32) > 0 Then Modus(5) = True Else Modus(5) = False
            If (ModusByte And 64) > 0 Then Modus(6) = True Else Modus(6) = False
            If (ModusByte And 128) > 0 Then Modus(7) = True Else Modus(7) = False
            '17.11.2014: Die Checked-Eigenschaften werden nur in Abhängigkeit vom Byte gesetzt.
            RB_Bin_modus0.Checked = Modus(0)
            RB_Bin_modus1.Checked = Modus(1)
            RB_Bin_modus2.Checked = Modus(2)
            RB_Bin_modus3.Checked = Modus(3)


            TT_Modus.IsBalloon = True
            TT_Modus.AutoPopDelay = 15000
            ModusTooltipkommentar = Replace(ViewAusf(28).Item("Kommentar"), "#", vbNewLine)
            Modustooltip_Array = Split(ModusTooltipkommentar, ";") 'erzeugt ein Array
            ' Eight entries are still required, although only entries 0 to 3 are used below.
            If Modustooltip_Array.Length <> 8 Then MsgBox("Fehler in Datensatz: Kommentare zu den Modusbits stimmen möglicherweise nicht.")
            TT_Modus.SetToolTip(P_Modus0, Modustooltip_Array(0))
            TT_Modus.SetToolTip(P_Modus1, Modustooltip_Array(1))
            TT_Modus.SetToolTip(P_Modus2, Modustooltip_Array(2))
            TT_Modus.SetToolTip(P_Modus3, Modustooltip_Array(3))
            TT_Modus.SetToolTip(RB_Bin_modus0, Modustooltip_Array(0))
            TT_Modus.SetToolTip(RB_Bin_modus1, Modustooltip_Array(1))
            TT_Modus.SetToolTip(RB_Bin_modus2, Modustooltip_Array(2))
            TT_Modus.SetToolTip(RB_Bin_modus3, Modustooltip_Array(3))
            'tooltip kann nunmehr auch durch Abeiten des grüne Hintergrundfeldes bzw. das MString durch Klick darauf (alles in einem) angesteuert werden
            TT_Modus.SetToolTip(P_Modus0, Modustooltip_Array(0))
            TT_Modus.SetToolTip(P_Modus1, Modustooltip_Array(1))
            TT_Modus.SetToolTip(P_Modus2, Modustooltip_Array(2))
            TT_Modus.SetToolTip(P_Modus3, Modustooltip_Array(3))

            ' Status tooltips are loaded only when G_GL_Realtime is positive. Otherwise the
            ' earlier status tooltips stay as they were.
            If G_GL_Realtime > 0 Then

                'Tooltips für Statusbits einlesen
                TT_Status.IsBalloon = True
                TT_Status.AutoPopDelay = 15000
                StatusTooltipkommentar = Replace(Query_tempView_Einzelwert(ViewAusf, "ID='202'", "Kommentar"), "#", vbNewLine)
                Statustooltip_Array = Split(StatusTooltipkommentar, ";")
                If Statustooltip_Array.Length <> 8 Then MsgBox("Fehler in Datensatz: Kommentare zu den Statusmeldungen stimmen möglicherweise nicht.")
                TT_Status.SetToolTip(P_Status0, Statustooltip_Array(0))
                TT_Status.SetToolTip(P_Status1, Statustooltip_Array(1))
                TT_Status.SetToolTip(P_Status2, Statustooltip_Array(2))
                TT_Status.SetToolTip(P_Status3, Statustooltip_Array(3))
                TT_Status.SetToolTip(P_Status4, Statustooltip_Array(4))
                TT_Status.SetToolTip(P_Status5, Statustooltip_Array(5))
                TT_Status.SetToolTip(P_Status6, Statustooltip_Array(6))
                TT_Status.SetToolTip(P_Status7, Statustooltip_Array(7))
                TT_Status.SetToolTip(RB_Bin_Status0, Statustooltip_Array(0))
                TT_Status.SetToolTip(RB_Bin_Status1, Statustooltip_Array(1))
                TT_Status.SetToolTip(RB_Bin_Status2, Statustooltip_Array(2))
                TT_Status.SetToolTip(RB_Bin_Status3, Statustooltip_Array(3))
                TT_Status.SetToolTip(RB_Bin_Status4, Statustooltip_Array(4))
                TT_Status.SetToolTip(RB_Bin_Status5, Statustooltip_Array(5))
                TT_Status.SetToolTip(RB_Bin_Status6, Statustooltip_Array(6))
                TT_Status.SetToolTip(RB_Bin_Status7, Statustooltip_Array(7))


            End If


            ' This is read before any P_WerteRefresh call. Row 29 itself is refreshed last, after
            ' rows 30 to 32.
            zellen = ViewAusf(29).Item("Wert")
            'Eintrag in nud "nach/von" der Tabelle lesen - muss vor 30 stehen, da sonst der Zähler 30 unten nicht richtig gesetzt wird.
            P_WerteRefresh(12, NUD_I12, TB_I12, L_I12)
            P_WerteRefresh(13, NUD_I13, TB_I13, L_I13)
            P_WerteRefresh(14, NUD_I14, TB_I14, L_I14)
            P_WerteRefresh(15, NUD_I15, TB_I15, L_I15)
            P_WerteRefresh(16, NUD_I16, TB_I16, L_I16)
            P_WerteRefresh(17, NUD_I17, TB_I17, L_I17)
            P_WerteRefresh(18, NUD_I18, TB_I18, L_I18)
            P_WerteRefresh(20, NUD_I20, TB_I20, L_I20)
            P_WerteRefresh(21, NUD_I21, TB_I21, L_I21)
            P_WerteRefresh(22, NUD_I22, TB_I22, L_I22)
            P_WerteRefresh(23, NUD_I23, TB_I23, L_I23)
            P_WerteRefresh(24, NUD_I24, TB_I24, L_I24)
            P_WerteRefresh(25, NUD_I25, TB_I25, L_I25)
            P_WerteRefresh(26, NUD_I26, TB_I26, L_I26)
            P_WerteRefresh(27, NUD_I27, TB_I27, L_I27)
            ' A row is refreshed only when Parameterzeilen exceeds its number. For example,
            ' Parameterzeilen = 31 refreshes row 30 but not rows 31 and 32.
            If Parameterzeilen > 30 Then P_WerteRefresh(30, NUD_I30, TB_I30, L_I30)
            If Parameterzeilen > 31 Then P_WerteRefresh(31, NUD_I31, TB_I31, L_I31)
            If Parameterzeilen > 32 Then P_WerteRefresh(32, NUD_I32, TB_I32, L_I32)
            P_WerteRefresh(29, NUD_I29, TB_I29, L_I29)

            'weil durch ?_WerteRefresh(evtl. TB_? und L_? weg sind, gilt für alle NUD_?-Controls:
            'bei angeschlossenem gerät wird es genauso gesetzt.
            'Kommentarzeile aus der Datanbank in Textbox kopieren. Dabei Sonderzeichen entfernen und oben jeweils die Hälfte abschneiden
            'In dieser Form wird das noch nicht in einer Sub(ung) gemacht, sondern in der jeweiligen Statusroutine einzeln extra nochmal
            'erfolgt hier in extra Sub(ung), da inzwischen auch beim ungeladenem Zustand nur die Eigenschaften und Kommentare gesetzt werden
            ' und nicht die Werte.  -> "Grundzustand"
            ViewAusf.RowFilter = "ID = '100'" 'die Kommentare werden aus der Zeile 0 der Datenbanktabelle gelesen
            ' With the filter ID = '100', position 0 is that row. If no row matches, this throws
            ' and the Catch handles it.
            ViewAusfComment = ViewAusf(0).Item("Wert")
            ViewAusfKommentar = ViewAusf(0).Item("Kommentar")
            P_CommentRefresh(TB_comment, ViewAusfComment, ViewAusfKommentar)

        Catch ex As Exception
            ' Any failure only shows the message. Controls set before the failing step keep their
            ' new values, and later steps do not run.
            MsgBox(ex.Message, MsgBoxStyle.Critical, )
        Finally
            ' Clear the filter, also after a failure, because positional reads such as
            ' ViewAusf(19) and ViewAusf(28) expect the whole table on the next call.
            ViewAusf.RowFilter = ""  'ganze Tabelle wieder freigeben
        End Try
    End Sub


    '#################################################################################################################
    Private Sub NUD_Umschalt_auf_Gross(ByVal Gross As Boolean)

        Select Case Gross
            Case False
                ' The narrow width is 18 pixels, and the wide view uses 43. Every field listed in
                ' P_WerteFuellen gets the same width.
                NUD_I12.Width = 18
                NUD_I13.Width = 18
                NUD_I14.Width = 18
                NUD_I15.Width = 18
                NUD_I16.Width = 18
                NUD_I17.Width = 18
                NUD_I18.Width = 18
                NUD_I20.Width = 18
                NUD_I21.Width = 18
                NUD_I22.Width = 18
                NUD_I23.Width = 18
                NUD_I24.Width = 18
                NUD_I25.Width = 18
                NUD_I26.Width = 18
                NUD_I27.Width = 18
                NUD_I29.Width = 18
                NUD_I30.Width = 18
                NUD_I31.Width = 18
                NUD_I32.Width = 18
            Case True  'umschalten in große Ansicht
                NUD_I12.Width = 43
                NUD_I13.Width = 43
                NUD_I14.Width = 43
                NUD_I15.Width = 43
                NUD_I16.Width = 43
                NUD_I17.Width = 43
                NUD_I18.Width = 43
                NUD_I20.Width = 43
                NUD_I21.Width = 43
                NUD_I22.Width = 43
                NUD_I23.Width = 43
                NUD_I24.Width = 43
                NUD_I25.Width = 43
                NUD_I26.Width = 43
                NUD_I27.Width = 43
                NUD_I29.Width = 43
                NUD_I30.Width = 43
                NUD_I31.Width = 43
                NUD_I32.Width = 43
        End Select
    End Sub

End Class
