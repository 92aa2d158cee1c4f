Imports System.Configuration

Namespace My
    ' The user settings the screens keep between runs (fonts, layouts, choices), saved by ApplicationSettingsBase.
    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        ''' <summary>
        ''' The font name and the size are kept as two separate strings. The empty default means no
        ''' font has been chosen.
        ''' </summary>
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property TxtSjcFont As String
            Get
                Return CStr(Me("TxtSjcFont"))
            End Get
            Set(value As String)
                Me("TxtSjcFont") = value
            End Set
        End Property

        ''' <summary>
        ''' The size is held as text with an empty default, so it must be converted and checked for
        ''' "" before it can build a Font.
        ''' </summary>
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property TxtSjcFontSize As String
            Get
                Return CStr(Me("TxtSjcFontSize"))
            End Get
            Set(value As String)
                Me("TxtSjcFontSize") = value
            End Set
        End Property

        ''' <summary>
        ''' Same name-and-size pair as TxtSjcFont, kept under its own keys for the second note box.
        ''' </summary>
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property TxtSpecialFont As String
            Get
                Return CStr(Me("TxtSpecialFont"))
            End Get
            Set(value As String)
                Me("TxtSpecialFont") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property TxtSpecialFontSize As String
            Get
                Return CStr(Me("TxtSpecialFontSize"))
            End Get
            Set(value As String)
                Me("TxtSpecialFontSize") = value
            End Set
        End Property

        ''' <summary>
        ''' Tab-order string for NewHJinchal. The JinchalLayout part repeats this pattern for the
        ''' other two screens.
        ''' </summary>
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property NewHJinchal_TabMainSetting As String
            Get
                Return CStr(Me("NewHJinchal_TabMainSetting"))
            End Get
            Set(value As String)
                Me("NewHJinchal_TabMainSetting") = value
            End Set
        End Property

        ''' <summary>
        ''' No DefaultSettingValue, so this reads as Nothing until a collection is assigned.
        ''' </summary>
        <UserScopedSetting()>
        Public Property NewHJinchal_ControlsSize As Specialized.StringCollection
            Get
                Return CType(Me("NewHJinchal_ControlsSize"), Specialized.StringCollection)
            End Get
            Set(value As Specialized.StringCollection)
                Me("NewHJinchal_ControlsSize") = value
            End Set
        End Property

        ''' <summary>
        ''' The default text "False" is converted when the value is first read, so a value never
        ''' saved gives False. CBool turns the stored value back into Boolean.
        ''' </summary>
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property Jinchal_청구사전점검사용안함 As Boolean
            Get
                Return CBool(Me("Jinchal_청구사전점검사용안함"))
            End Get
            Set(value As Boolean)
                Me("Jinchal_청구사전점검사용안함") = value
            End Set
        End Property

        ' DisplaySettings: one "kind|left|top|width|height" entry per saved window.
        <UserScopedSetting()>
        Public Property DisplayLayouts As Specialized.StringCollection
            Get
                ' No DefaultSettingValue, so this reads as Nothing until a collection is assigned
                ' and saved.
                Return CType(Me("DisplayLayouts"), Specialized.StringCollection)
            End Get
            Set(value As Specialized.StringCollection)
                ' Assigning changes only the in-memory value. ApplicationSettingsBase writes it to
                ' the user's settings file when Save is called.
                Me("DisplayLayouts") = value
            End Set
        End Property
    End Class
End Namespace
