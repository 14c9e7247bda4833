Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Alle Schritte eines Tests laufen auf einem Oberflächen-Faden, wie im Programm. Dialoge, die
''' dabei modal aufgehen, beantwortet ein Timer, der in ihrer Nachrichtenschleife tickt.
''' </summary>
Public NotInheritable Class Oberflaeche
    Private Shared ReadOnly Arbeit As New BlockingCollection(Of Action)
    ' Geschlossene Meldungen bleiben unter Mono sichtbar in OpenForms stehen.
    Private Shared ReadOnly Meldungen_erledigt As New HashSet(Of Form)

    Shared Sub New()
        Dim Faden As New Thread(Sub()
                                    For Each Schritt In Arbeit.GetConsumingEnumerable()
                                        Schritt()
                                    Next
                                End Sub)
        Faden.IsBackground = True
        Faden.SetApartmentState(ApartmentState.STA)
        Faden.Start()
    End Sub

    ''' <summary>Führt den Schritt auf dem Oberflächen-Faden aus und gibt seine Ausnahme weiter.</summary>
    Public Shared Sub Tun(ByVal Schritt As Action)
        Dim Fehler As ExceptionDispatchInfo = Nothing
        Using Fertig As New ManualResetEventSlim()
            Arbeit.Add(Sub()
                           Try
                               Schritt()
                               Application.DoEvents()
                           Catch ex As Exception
                               Fehler = ExceptionDispatchInfo.Capture(ex)
                           End Try
                           Fertig.Set()
                       End Sub)
            If Not Fertig.Wait(60000) Then Throw New TimeoutException("Oberflächen-Schritt hängt; offen: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & " '" & f.Text & "' " & Meldung(f))))
        End Using
        If Fehler IsNot Nothing Then Fehler.Throw()
    End Sub

    ''' <summary>
    ''' Führt den Schritt aus; jeder modale Dialog, der dabei aufgeht, nimmt die nächste Antwort.
    ''' Gibt es keine mehr, wird eine Meldung mit OK und jeder andere Dialog mit Abbrechen
    ''' geschlossen. Zurück kommen die Texte aller Meldungen.
    ''' </summary>
    Public Shared Function MitDialogen(ByVal Schritt As Action, ParamArray Antworten() As Action(Of Form)) As List(Of String)
        Dim Texte As New List(Of String)
        Tun(Sub()
                Dim Offen As New Queue(Of Action(Of Form))(Antworten)
                Dim Erledigt As New HashSet(Of Form)(Meldungen_erledigt)
                Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler Uhr.Tick, Sub()
                                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                             If Not f.Modal OrElse Not f.Visible OrElse Erledigt.Contains(f) Then Continue For
                                             Erledigt.Add(f)
                                             If Meldung(f) IsNot Nothing Then Meldungen_erledigt.Add(f)
                                             If Meldung(f) IsNot Nothing Then Texte.Add(Meldung(f))
                                             If Offen.Count > 0 Then
                                                 Offen.Dequeue()(f)
                                             ElseIf Meldung(f) IsNot Nothing Then
                                                 f.DialogResult = DialogResult.OK
                                             Else
                                                 f.DialogResult = DialogResult.Cancel
                                             End If
                                         Next
                                     End Sub
                Uhr.Start()
                Try
                    Schritt()
                Finally
                    Uhr.Stop()
                    Uhr.Dispose()
                End Try
            End Sub)
        Return Texte
    End Function

    ''' <summary>Der Text einer Meldung (MsgBox), sonst Nothing.</summary>
    Public Shared Function Meldung(ByVal f As Form) As String
        Dim Feld = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Feld Is Nothing Then Return Nothing
        Return CStr(Feld.GetValue(f))
    End Function

    ''' <summary>Klickt einen Schalter, wie der Benutzer es kann: nur wenn er freigegeben ist.</summary>
    Public Shared Sub Klick(ByVal Schalter As Control)
        Assert.True(Schalter.Enabled, Schalter.Name & " ist gesperrt")
        Schalter.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Schalter, {EventArgs.Empty})
    End Sub

    Public Shared Sub Klick(ByVal Eintrag As ToolStripItem)
        Assert.True(Eintrag.Enabled, Eintrag.Name & " ist gesperrt")
        Eintrag.PerformClick()
    End Sub

    ''' <summary>
    ''' Tippt den Text in die Wert-Zelle der Zeile, wie der Benutzer: Zelle wählen, bearbeiten,
    ''' tippen und Enter. Während des Tippens (1,2 s) ticken die Timer des Programms.
    ''' </summary>
    Public Shared Sub Eintippen(ByVal Gitter As DataGridView, ByVal Zeile As Integer, ByVal Text As String)
        Gitter.CurrentCell = Gitter.Rows(Zeile).Cells("Wert")
        Gitter.BeginEdit(True)
        Pumpen(Function() False, 1.2)
        Gitter.EditingControl.Text = Text
        Gitter.GetType().GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Gitter, {Keys.Enter})
    End Sub

    ''' <summary>Antwort für einen Datei-Dialog: den Pfad eintragen und Öffnen/Speichern drücken.</summary>
    Public Shared Function Datei(ByVal Pfad As String, Optional ByVal Vorschlag As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(f)
                   Dim Alle = Steuerelemente(f).ToList()
                   Dim Name = Alle.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.Contains("*"))
                   If Vorschlag IsNot Nothing Then Vorschlag.Add(Name.Text)
                   Name.Text = Pfad
                   Alle.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    Private Shared Iterator Function Steuerelemente(ByVal c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each e In Steuerelemente(k)
                Yield e
            Next
        Next
    End Function

    ''' <summary>Pumpt die Nachrichten, bis die Bedingung gilt (höchstens 20 s).</summary>
    Public Shared Sub Warten(ByVal Bedingung As Func(Of Boolean))
        Tun(Sub() Pumpen(Bedingung, 20))
    End Sub

    Private Shared Sub Pumpen(ByVal Bedingung As Func(Of Boolean), ByVal Sekunden As Double)
        Dim Ende = Date.Now.AddSeconds(Sekunden)
        Do Until Bedingung() OrElse Date.Now > Ende
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Ein privates Feld des Programms lesen, z. B. den Zustand nach einem Schritt.</summary>
    Public Shared Function Feld(ByVal Objekt As Object, ByVal Name As String) As Object
        Return Objekt.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(Objekt)
    End Function
End Class
