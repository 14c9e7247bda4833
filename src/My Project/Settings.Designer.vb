Namespace My

    ' Benutzereinstellungen: die Tools-Optionen, der zuletzt verbundene Gerätename, das
    ' Abfrageintervall und der zuletzt benutzte COM-Port. App_Schliessen speichert sie.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property AutoGVerbinden() As Boolean
            Get
                Return CType(Me("AutoGVerbinden"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoGVerbinden") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property AutoGLesen() As Boolean
            Get
                Return CType(Me("AutoGLesen"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoGLesen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("-")>
        Public Property GL_GName_zuvor() As String
            Get
                Return CType(Me("GL_GName_zuvor"), String)
            End Get
            Set(ByVal value As String)
                Me("GL_GName_zuvor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property NUD_Timer() As Decimal
            Get
                Return CType(Me("NUD_Timer"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("NUD_Timer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("COM1")>
        Public Property COM_Port_letzter() As String
            Get
                Return CType(Me("COM_Port_letzter"), String)
            End Get
            Set(ByVal value As String)
                Me("COM_Port_letzter") = value
            End Set
        End Property

        ' Monos Einstellungsanbieter schreibt einen Wert, der noch auf seinem Vorgabewert steht,
        ' leer in user.config; ein leerer COM_Port_letzter bricht den nächsten Start ab. Vor dem
        ' Speichern wird darum jeder Wert neu gesetzt.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each Wert As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                Wert.PropertyValue = Wert.PropertyValue
            Next
        End Sub
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.PIC_Com_2._01.My.MySettings
            Get
                Return Global.PIC_Com_2._01.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
