Namespace My
    ''' <summary>
    ''' Keeps per-user values through ApplicationSettingsBase; these properties are read-only, so
    ''' writes go through the string indexer, as the test does.
    ''' </summary>
    Friend Class MySettings
        Inherits ApplicationSettingsBase

        <UserScopedSetting>
        Public ReadOnly Property ActivationEmail As String
            Get
                Return Me("ActivationEmail")
            End Get
        End Property
        <UserScopedSetting>
        Public ReadOnly Property LastUpdateCheck As Date
            Get
                ' The indexer yields Object, so the conversion to Date here is implicit.
                Return Me("LastUpdateCheck")
            End Get
        End Property
        <UserScopedSetting>
        Public ReadOnly Property ProductKey As String
            Get
                Return Me("ProductKey")
            End Get
        End Property
        <UserScopedSetting>
        Public ReadOnly Property EncryptedOfflineLicense As String
            Get
                Return Me("EncryptedOfflineLicense")
            End Get
        End Property
    End Class

    Friend Module MySettingsProperty
        ''' <summary>
        ''' Created once and shared by every My.Settings access.
        ''' </summary>
        Friend ReadOnly Property Settings As New MySettings()
    End Module
End Namespace
