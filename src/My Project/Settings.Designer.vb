'------------------------------------------------------------------------------
' The user-scoped settings that the program reads and saves through My.Settings.
'------------------------------------------------------------------------------
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        ' Saves the settings when the application shuts down, if My.Application asks for it.
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    addedHandler = True
                    AddHandler My.Application.Shutdown, Sub() If My.Application.SaveMySettingsOnExit Then defaultInstance.Save()
                End If
                Return defaultInstance
            End Get
        End Property

        ' Mono saves a setting that still holds its default as an empty value, which a String
        ' setting such as pushFilePath then reads back; each value is set before a save, so the
        ' default itself is written.
        Private Sub WriteDefaults(sender As Object, e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property windowOpc() As Double
            Get
                Return CType(Me("windowOpc"), Double)
            End Get
            Set(value As Double)
                Me("windowOpc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property autoFill() As Boolean
            Get
                Return CType(Me("autoFill"), Boolean)
            End Get
            Set(value As Boolean)
                Me("autoFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property allowDowngrade() As Boolean
            Get
                Return CType(Me("allowDowngrade"), Boolean)
            End Get
            Set(value As Boolean)
                Me("allowDowngrade") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property clearI() As Boolean
            Get
                Return CType(Me("clearI"), Boolean)
            End Get
            Set(value As Boolean)
                Me("clearI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property clearO() As Boolean
            Get
                Return CType(Me("clearO"), Boolean)
            End Get
            Set(value As Boolean)
                Me("clearO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property PushToPc() As Boolean
            Get
                Return CType(Me("PushToPc"), Boolean)
            End Get
            Set(value As Boolean)
                Me("PushToPc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property PushToPcDel() As Boolean
            Get
                Return CType(Me("PushToPcDel"), Boolean)
            End Get
            Set(value As Boolean)
                Me("PushToPcDel") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property miSafeDebug() As Boolean
            Get
                Return CType(Me("miSafeDebug"), Boolean)
            End Get
            Set(value As Boolean)
                Me("miSafeDebug") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property assHelp() As Boolean
            Get
                Return CType(Me("assHelp"), Boolean)
            End Get
            Set(value As Boolean)
                Me("assHelp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property ShowAndroid10() As Boolean
            Get
                Return CType(Me("ShowAndroid10"), Boolean)
            End Get
            Set(value As Boolean)
                Me("ShowAndroid10") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property showAlwaysFreeDiag() As Boolean
            Get
                Return CType(Me("showAlwaysFreeDiag"), Boolean)
            End Get
            Set(value As Boolean)
                Me("showAlwaysFreeDiag") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1000")>
        Public Property freshCpuSpeed() As Integer
            Get
                Return CType(Me("freshCpuSpeed"), Integer)
            End Get
            Set(value As Integer)
                Me("freshCpuSpeed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property DThemeNum() As Integer
            Get
                Return CType(Me("DThemeNum"), Integer)
            End Get
            Set(value As Integer)
                Me("DThemeNum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property StartPageIndex() As Integer
            Get
                Return CType(Me("StartPageIndex"), Integer)
            End Get
            Set(value As Integer)
                Me("StartPageIndex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("/sdcard/")>
        Public Property pushFilePath() As String
            Get
                Return CType(Me("pushFilePath"), String)
            End Get
            Set(value As String)
                Me("pushFilePath") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.搞机工具箱.My.MySettings
            Get
                Return Global.搞机工具箱.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
