' Fills the form's parameter labels and bit radio buttons from a DataView of parameter rows, then
' turns the same texts into a numeric level for each bit. Rows 12 to 32 are addressed by position
' and give label captions from Para_Name. Row 19 gives the Kommentar_techn text for the collective
' bits and row 28 the text for the mode bits. When G_GL_Realtime is above zero, the status bits
' come from the Kommentar_techn value returned for the filter ID='202'. Each of these texts is a
' ';'-separated list of "caption#Lx" entries: the caption goes onto a radio button and the Lx code
' becomes a level. The split arrays, bit counts and levels are form-level fields, and the level
' mapping at the end reads the arrays filled earlier in this call, so the parsing blocks must come
' first.
Imports System.IO.Ports
Imports System.Math

Partial Public Class Form1
    Inherits Form

#Region "Umbenennung Parameter- und Variableninhalte "

    '-------------Umbenennung Parameter- und Variableninhalte -------------
    Private Sub Parameterlabel_aktualisieren(ByVal v As DataView)
        'Einstellungsumfeld:

        'Ansteuerung
        L_I12.Text = v(12)("Para_Name")
        ' Each caption is the Para_Name cell of the row at that position in the view, so the
        ' view's current sort and filter decide which parameter a label shows. Row 32 is read, so
        ' the view needs at least 33 rows or an index error follows. A DBNull cell cannot convert
        ' to String and raises a cast error.
        L_I13.Text = v(13)("Para_Name")
        L_I14.Text = v(14)("Para_Name")
        L_I15.Text = v(15)("Para_Name")
        L_I16.Text = v(16)("Para_Name")
        L_I17.Text = v(17)("Para_Name")
        L_I18.Text = v(18)("Para_Name")

        ' Row 19 gets no label here; its Kommentar_techn text is parsed below for the collective
        ' bits.
        L_I20.Text = v(20)("Para_Name")
        L_I21.Text = v(21)("Para_Name")
        L_I22.Text = v(22)("Para_Name")

        'Schutzsensorik
        L_I23.Text = v(23)("Para_Name")
        L_I24.Text = v(24)("Para_Name")
        L_I25.Text = v(25)("Para_Name")
        L_I26.Text = v(26)("Para_Name")
        L_I27.Text = v(27)("Para_Name")

        ' Row 28 gets no label either; its Kommentar_techn text feeds the mode bits below.
        L_I29.Text = v(29)("Para_Name")

        L_I30.Text = v(30)("Para_Name")
        L_I31.Text = v(31)("Para_Name")

        L_I32.Text = v(32)("Para_Name")

        'Variablenumbenennungen:
        If L_I27.Text <> "na" Then
            ' The test reads the text just written from row 27; only when it is not the literal
            ' "na" is row 27's Para_Name written again.
            L_I27.Text = v(27)("Para_Name")
        End If


        'Umbenennung Sammeldrehschalter Standard
        If L_I29.Text <> "na" Then
            L_I29.Text = v(29)("Para_Name")
        End If

        '########################################
        ' Bennenung der Sammeldrehschalterterme in das Array Sammeltext_Array - Einstellungsbereich auf "Para_techn""
        Sammeltext_Array = Split(v(19)("Kommentar_techn"), ";")

        'Anzahl abzutastender Sammelbits:
        Anzahl_Sammelbits = Sammeltext_Array.Length
        'aktuell 2 Bit -> 4 Möglichkeiten -> 8 Möglichkeiten ---------------

        'Aufbereiten der Sammelbit-Bennennungen
        Sammel0_Level_Array = Split(Sammeltext_Array(0), "#")
        ' Entries 0 to 7 are read unconditionally, so row 19's text needs at least eight
        ' ';'-separated entries, or an index error follows. Extra entries still count in
        ' Anzahl_Sammelbits but get no button and no level.
        Sammel1_Level_Array = Split(Sammeltext_Array(1), "#")
        Sammel2_Level_Array = Split(Sammeltext_Array(2), "#")
        Sammel3_Level_Array = Split(Sammeltext_Array(3), "#")
        Sammel4_Level_Array = Split(Sammeltext_Array(4), "#")
        Sammel5_Level_Array = Split(Sammeltext_Array(5), "#")
        Sammel6_Level_Array = Split(Sammeltext_Array(6), "#")
        Sammel7_Level_Array = Split(Sammeltext_Array(7), "#")

        ' Index 0 of each split entry is the caption. For an entry "Pumpe#L2" the split gives
        ' {"Pumpe", "L2"}, so the button reads "Pumpe" and "L2" is mapped to a level further down.
        RB_Bin_sammel0.Text = Sammel0_Level_Array(0)
        RB_Bin_sammel1.Text = Sammel1_Level_Array(0)
        RB_Bin_sammel2.Text = Sammel2_Level_Array(0)
        RB_Bin_sammel3.Text = Sammel3_Level_Array(0)
        RB_Bin_sammel4.Text = Sammel4_Level_Array(0)
        RB_Bin_sammel5.Text = Sammel5_Level_Array(0)
        RB_Bin_sammel6.Text = Sammel6_Level_Array(0)
        RB_Bin_sammel7.Text = Sammel7_Level_Array(0)
        '########################################

        '########################################
        ' Bennenung der Drehschalterterme in das Array Modustext_Array - Einstellungsbereich auf "Para_techn""
        Modustext_Array = Split(v(28)("Kommentar_techn"), ";")
        ' At least two mode entries are required; fewer raise an index error. The third and fourth
        ' entries are split only when present.
        Modus0_Level_Array = Split(Modustext_Array(0), "#")
        Modus1_Level_Array = Split(Modustext_Array(1), "#")
        If Modustext_Array.Length > 2 Then
            ' Modus2_Level_Array and Modus3_Level_Array are fields, so when their entry is missing
            ' they keep the contents of an earlier call. Later steps read them only behind the
            ' same count checks.
            Modus2_Level_Array = Split(Modustext_Array(2), "#")
        End If
        If Modustext_Array.Length > 3 Then
            Modus3_Level_Array = Split(Modustext_Array(3), "#")
        End If

        'Anzahl abzutastender Modusbits:
        Anzahl_Modusbits = Modustext_Array.Length
        'max. 4 Bit -> 16 Möglichkeiten ---------------

        'Zuweisung der Bits zu den RadioButtons
        RB_Bin_modus0.Text = Modus0_Level_Array(0)
        RB_Bin_modus1.Text = Modus1_Level_Array(0)
        ' With only two mode entries, RB_Bin_modus2 and RB_Bin_modus3 are not touched and keep
        ' their previous text.
        If Anzahl_Modusbits > 2 Then
            RB_Bin_modus2.Text = Modus2_Level_Array(0)
        End If
        If Anzahl_Modusbits > 3 Then
            RB_Bin_modus3.Text = Modus3_Level_Array(0)
        End If
        '########################################        

        '########################################
        ' Bennenung der Statusterme in das Array Statustext_Array
        If G_GL_Realtime > 0 Then
            ' Unlike the other blocks, the status text is not taken from a row position. It is the
            ' Kommentar_techn value that Query_tempView_Einzelwert returns for the filter
            ' ID='202'. When G_GL_Realtime is zero or less, the status arrays, buttons and levels
            ' keep what an earlier call left in them.
            Statustext_Array = Split(Query_tempView_Einzelwert(v, "ID='202'", "Kommentar_techn"), ";")
            'Statusbits:
            'max. 8 Bit -> 256 Statusmeldungen -------------
            Anzahl_Statusbits = Statustext_Array.Length

            'Aufbereiten der Statusbit-Bennennungen
            Status0_Level_Array = Split(Statustext_Array(0), "#")
            ' As with the collective bits, entries 0 to 7 must exist. Each entry also needs a '#'
            ' part, because the level mapping below reads index 1.
            Status1_Level_Array = Split(Statustext_Array(1), "#")
            Status2_Level_Array = Split(Statustext_Array(2), "#")
            Status3_Level_Array = Split(Statustext_Array(3), "#")
            Status4_Level_Array = Split(Statustext_Array(4), "#")
            Status5_Level_Array = Split(Statustext_Array(5), "#")
            Status6_Level_Array = Split(Statustext_Array(6), "#")
            Status7_Level_Array = Split(Statustext_Array(7), "#")

            RB_Bin_Status0.Text = Status0_Level_Array(0)
            RB_Bin_Status1.Text = Status1_Level_Array(0)
            RB_Bin_Status2.Text = Status2_Level_Array(0)
            RB_Bin_Status3.Text = Status3_Level_Array(0)
            RB_Bin_Status4.Text = Status4_Level_Array(0)
            RB_Bin_Status5.Text = Status5_Level_Array(0)
            RB_Bin_Status6.Text = Status6_Level_Array(0)
            RB_Bin_Status7.Text = Status7_Level_Array(0)
        End If
        '########################################

        'Extrahieren der Bit-Levelstellen der abgefragten Sammel-Dreh-Kanäle
        Select Case Sammel0_Level_Array(1)
            ' Index 1 of each collective entry is the level code; an entry without '#' has no
            ' index 1 and raises an index error here. "L1" to "L3" become the strings "1" to "3",
            ' and any other code, "L4" included, becomes "0". For example, "Pumpe#L3" gives
            ' Sammel0_Level = "3".
            Case "L1"
                Sammel0_Level = "1"
            Case "L2"
                Sammel0_Level = "2"
            Case "L3"
                Sammel0_Level = "3"
            Case Else
                Sammel0_Level = "0"
        End Select
        Select Case Sammel1_Level_Array(1)
            Case "L1"
                Sammel1_Level = "1"
            Case "L2"
                Sammel1_Level = "2"
            Case "L3"
                Sammel1_Level = "3"
            Case Else
                Sammel1_Level = "0"
        End Select
        Select Case Sammel2_Level_Array(1)
            Case "L1"
                Sammel2_Level = "1"
            Case "L2"
                Sammel2_Level = "2"
            Case "L3"
                Sammel2_Level = "3"
            Case Else
                Sammel2_Level = "0"
        End Select
        Select Case Sammel3_Level_Array(1)
            Case "L1"
                Sammel3_Level = "1"
            Case "L2"
                Sammel3_Level = "2"
            Case "L3"
                Sammel3_Level = "3"
            Case Else
                Sammel3_Level = "0"
        End Select
        Select Case Sammel4_Level_Array(1)
            Case "L1"
                Sammel4_Level = "1"
            Case "L2"
                Sammel4_Level = "2"
            Case "L3"
                Sammel4_Level = "3"
            Case Else
                Sammel4_Level = "0"
        End Select
        Select Case Sammel5_Level_Array(1)
            Case "L1"
                Sammel5_Level = "1"
            Case "L2"
                Sammel5_Level = "2"
            Case "L3"
                Sammel5_Level = "3"
            Case Else
                Sammel5_Level = "0"
        End Select
        Select Case Sammel6_Level_Array(1)
            Case "L1"
                Sammel6_Level = "1"
            Case "L2"
                Sammel6_Level = "2"
            Case "L3"
                Sammel6_Level = "3"
            Case Else
                Sammel6_Level = "0"
        End Select
        ' Sammel7 is the last fixed collective entry; entries past index 7 never get a level.
        Select Case Sammel7_Level_Array(1)
            Case "L1"
                Sammel7_Level = "1"
            Case "L2"
                Sammel7_Level = "2"
            Case "L3"
                Sammel7_Level = "3"
            Case Else
                Sammel7_Level = "0"
        End Select

        ' Mode codes allow one step more than collective codes. "L1" to "L4" map to 1 to 4, here
        ' written as numeric literals rather than the strings used for collective and status
        ' levels, and any other code maps to 0.
        Select Case Modus0_Level_Array(1)
            Case "L1"
                Modus0_Level = 1
            Case "L2"
                Modus0_Level = 2
            Case "L3"
                Modus0_Level = 3
            Case "L4"
                Modus0_Level = 4
            Case Else
                Modus0_Level = 0
        End Select
        Select Case Modus1_Level_Array(1)
            Case "L1"
                Modus1_Level = 1
            Case "L2"
                Modus1_Level = 2
            Case "L3"
                Modus1_Level = 3
            Case "L4"
                Modus1_Level = 4
            Case Else
                Modus1_Level = 0
        End Select
        ' This check against Anzahl_Modusbits keeps the code from reading arrays that were not
        ' filled in this call. With exactly three entries, only Modus2_Level is updated and
        ' Modus3_Level keeps its earlier value.
        If Anzahl_Modusbits > 2 Then
            Select Case Modus2_Level_Array(1)
                Case "L1"
                    Modus2_Level = 1
                Case "L2"
                    Modus2_Level = 2
                Case "L3"
                    Modus2_Level = 3
                Case "L4"
                    Modus2_Level = 4
                Case Else
                    Modus2_Level = 0
            End Select
        End If

        If Anzahl_Modusbits > 3 Then
            Select Case Modus3_Level_Array(1)
                Case "L1"
                    Modus3_Level = 1
                Case "L2"
                    Modus3_Level = 2
                Case "L3"
                    Modus3_Level = 3
                Case "L4"
                    Modus3_Level = 4
                Case Else
                    Modus3_Level = 0
            End Select
        End If



        'Auswahl der Bitlevel Name der Status
        If G_GL_Realtime > 0 Then
            ' Uses the same G_GL_Realtime guard as the status parsing above, because the Status
            ' arrays are only filled under that condition. "L1" to "L4" give the strings "1" to
            ' "4", and other codes give "0".
            Select Case Status0_Level_Array(1)
                Case "L1"
                    Status0_Level = "1"
                Case "L2"
                    Status0_Level = "2"
                Case "L3"
                    Status0_Level = "3"
                Case "L4"
                    Status0_Level = "4"
                Case Else
                    Status0_Level = "0"
            End Select

            Select Case Status1_Level_Array(1)
                Case "L1"
                    Status1_Level = "1"
                Case "L2"
                    Status1_Level = "2"
                Case "L3"
                    Status1_Level = "3"
                Case "L4"
                    Status1_Level = "4"
                Case Else
                    Status1_Level = "0"
            End Select

            Select Case Status2_Level_Array(1)
                Case "L1"
                    Status2_Level = "1"
                Case "L2"
                    Status2_Level = "2"
                Case "L3"
                    Status2_Level = "3"
                Case "L4"
                    Status2_Level = "4"
                Case Else
                    Status2_Level = "0"
            End Select

            Select Case Status3_Level_Array(1)
                Case "L1"
                    Status3_Level = "1"
                Case "L2"
                    Status3_Level = "2"
                Case "L3"
                    Status3_Level = "3"
                Case "L4"
                    Status3_Level = "4"
                Case Else
                    Status3_Level = "0"
            End Select

            Select Case Status4_Level_Array(1)
                Case "L1"
                    Status4_Level = "1"
                Case "L2"
                    Status4_Level = "2"
                Case "L3"
                    Status4_Level = "3"
                Case "L4"
                    Status4_Level = "4"
                Case Else
                    Status4_Level = "0"
            End Select

            Select Case Status5_Level_Array(1)
                Case "L1"
                    Status5_Level = "1"
                Case "L2"
                    Status5_Level = "2"
                Case "L3"
                    Status5_Level = "3"
                Case "L4"
                    Status5_Level = "4"
                Case Else
                    Status5_Level = "0"
            End Select

            Select Case Status6_Level_Array(1)
                Case "L1"
                    Status6_Level = "1"
                Case "L2"
                    Status6_Level = "2"
                Case "L3"
                    Status6_Level = "3"
                Case "L4"
                    Status6_Level = "4"
                Case Else
                    Status6_Level = "0"
            End Select

            ' Status7 is the last of the eight fixed entries. Entries past index 7 are counted in
            ' Anzahl_Statusbits but get neither a caption nor a level.
            Select Case Status7_Level_Array(1)
                Case "L1"
                    Status7_Level = "1"
                Case "L2"
                    Status7_Level = "2"
                Case "L3"
                    Status7_Level = "3"
                Case "L4"
                    Status7_Level = "4"
                Case Else
                    Status7_Level = "0"
            End Select
        End If

    End Sub

#End Region


End Class
