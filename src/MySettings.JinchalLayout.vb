Imports System.Configuration

Namespace My
    ' The consultation screens' tab order and window layout (frmNewJinchal, frmEMRJinchal), as for frmNewHJinchal.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' The string in Me(...) must match the property name for ApplicationSettingsBase to find
        ''' the value. The empty default means nothing has been saved yet.
        ''' </summary>
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property NewJinchal_TabMainSetting As String
            Get
                Return CStr(Me("NewJinchal_TabMainSetting"))
            End Get
            Set(value As String)
                Me("NewJinchal_TabMainSetting") = value
            End Set
        End Property

        ''' <summary>
        ''' With no DefaultSettingValue, this collection reads as Nothing until one is assigned, so
        ''' a first run gets Nothing.
        ''' </summary>
        <UserScopedSetting()>
        Public Property NewJinchal_ControlsSize As Specialized.StringCollection
            Get
                Return CType(Me("NewJinchal_ControlsSize"), Specialized.StringCollection)
            End Get
            Set(value As Specialized.StringCollection)
                Me("NewJinchal_ControlsSize") = value
            End Set
        End Property

        ''' <summary>
        ''' The EMRJinchal pair mirrors the NewJinchal pair under its own keys, so each screen keeps
        ''' its own tab order and layout.
        ''' </summary>
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property EMRJinchal_TabMainSetting As String
            Get
                Return CStr(Me("EMRJinchal_TabMainSetting"))
            End Get
            Set(value As String)
                Me("EMRJinchal_TabMainSetting") = value
            End Set
        End Property

        <UserScopedSetting()>
        Public Property EMRJinchal_ControlsSize As Specialized.StringCollection
            Get
                Return CType(Me("EMRJinchal_ControlsSize"), Specialized.StringCollection)
            End Get
            Set(value As Specialized.StringCollection)
                Me("EMRJinchal_ControlsSize") = value
            End Set
        End Property
    End Class
End Namespace
