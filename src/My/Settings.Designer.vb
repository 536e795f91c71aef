Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Normal")> _
        Public Property מצב_חלון_ראשי() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("מצב_חלון_ראשי"), Global.System.Windows.Forms.FormWindowState)
            End Get
            Set(ByVal value As Global.System.Windows.Forms.FormWindowState)
                Me("מצב_חלון_ראשי") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property שמור_חיפושים_קודמים() As Boolean
            Get
                Return CType(Me("שמור_חיפושים_קודמים"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("שמור_חיפושים_קודמים") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property הוסף_סיומות() As Boolean
            Get
                Return CType(Me("הוסף_סיומות"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("הוסף_סיומות") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property הוסף_קידומות() As Boolean
            Get
                Return CType(Me("הוסף_קידומות"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("הוסף_קידומות") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property חפש_בכל_המאגרים() As Boolean
            Get
                Return CType(Me("חפש_בכל_המאגרים"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("חפש_בכל_המאגרים") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Tahoma, 12pt")> _
        Public Property גופן_תוצאות() As Global.System.Drawing.Font
            Get
                Return CType(Me("גופן_תוצאות"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("גופן_תוצאות") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.תוכנת_חיפוש.My.MySettings
            Get
                Return Global.תוכנת_חיפוש.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
