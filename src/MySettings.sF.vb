Imports System.Configuration

Namespace My
    Partial Friend NotInheritable Class MySettings
        ' frmNewJinchal's main-tab order (TabMoving.GetSaveString).
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property NewJinchal_TabMainSetting As String
            Get
                Return CStr(Me("NewJinchal_TabMainSetting"))
            End Get
            Set(value As String)
                Me("NewJinchal_TabMainSetting") = value
            End Set
        End Property
    End Class
End Namespace
