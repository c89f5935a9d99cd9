Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                defaultInstance.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    addedHandler = True
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                End If
                Return defaultInstance
            End Get
        End Property

        ' Bound to vb11 (Präsens): checked at the first start, then as it was left.
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property 有() As Boolean
            Get
                Return CType(Me("有"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("有") = value
            End Set
        End Property
    End Class
End Namespace
