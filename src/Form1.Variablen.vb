' Holds the form's constructor, its Dispose override and the form-wide state: data views, serial
' timeouts, connection and busy flags, tooltips, message texts and install paths. The constructor
' builds the designer controls, and Dispose frees the designer component container before handing
' off to the base form.
Imports System.Management
Imports System.ComponentModel
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Sub New()
        ' In Visual Basic the field initializers below run right after this base call, so every
        ' data view, tooltip and path already exists when InitializeComponent is called.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose; on the finalizer path
        ' disposing is False and they are left alone.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs whatever disposing is, so the base form always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region


#Region "Variablen Definitiion"
    Dim ProgVersion As String = "Schneider"

    Dim FTR As New FileTypeRegistrar

    Dim FTRR As New FileRegExample

    Public ViewFile As New DataView        ' Datenansicht für Eingabefeld
    Public V_FileVorlage As New DataView
    Public ViewGeraet As New DataView
    Private V_GeraeteListe As New DataView
    Public ViewAusf As New DataView
    Dim Ausf_Anzeige As String = "leer"

    Private GL_Lesetimeout As Integer = 3000    ' Timeoutzeit in ms
    Private GL_Schreibtimeout As Integer = 3000 ' Timeoutzeit in ms
    Private GL_ZeitZwischenSendenUndEmpfangen As Integer = 100 ' Pause in ms

    Private Geraet_von_Schneider As Boolean = False
    Private Geraet_gefunden As Boolean = False
    Private War_Verbunden As Boolean = False

    Private MehrAlsEinUSBGeraet As Boolean = False

    ''' <summary>
    ''' The Integer literal 0 converts to False, so all eight entries of Sammel and Modus start
    ''' unset.
    ''' </summary>
    Private Sammel() As Boolean = {0, 0, 0, 0, 0, 0, 0, 0}
    Private Modus() As Boolean = {0, 0, 0, 0, 0, 0, 0, 0}
    Private TT_Sammel As New System.Windows.Forms.ToolTip
    Private TT_Modus As New System.Windows.Forms.ToolTip
    Private TT_TB_comment As New System.Windows.Forms.ToolTip
    Private TT_TB_Wert As New System.Windows.Forms.ToolTip
    Private TT_COM_SucheCOM As New System.Windows.Forms.ToolTip
    Private TT_Status As New System.Windows.Forms.ToolTip
    Private TimeoutFlag As Boolean = False
    Private SchreibenFreigegeben As Boolean = False
    Dim Standardschnittstellenfehlermeldung = "Keine Antwort der Schnittstelle. Nicht angeschlossen oder nicht initialisiert?"
    Dim falschpasswort As String = "Passwort ist falsch."
    ' Die Zeichenketten oben können geändert werden um Infofenster an die spezielle Applikation anzupassen
    Private Verbunden As Boolean = False
    Private D_Geladen As Boolean = False
    Private Busy As Boolean = False
    Private DroppDown As Boolean = False
    Private Benutzerlevel As Integer = 1

    ''' <summary>
    ''' StartupPath is read once when the form is constructed, and the trailing backslash lets a
    ''' file name be appended directly.
    ''' </summary>
    Public Treiberpfad As String = Application.StartupPath & "\Treiber_Win2000_XP\"
    Public Utilitiespfad As String = Application.StartupPath & "\Utilities\"
    ' Pfad für Treiberinstallation und Updatefiles
    Private RegmailString As String = ""
    Private Schneidersupport As String = "Adresse"
    Private MailDaten As String = "Dateidatensatz aus paraTEC"
    Private MailGDaten As String = "Geraetedatensatz aus paraTEC"

    ''' <summary>
    ''' Eight entries, all False at start, the same shape as Sammel and Modus.
    ''' </summary>
    Private err1() As Boolean = {0, 0, 0, 0, 0, 0, 0, 0}

#End Region

End Class
