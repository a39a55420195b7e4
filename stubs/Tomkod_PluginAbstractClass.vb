' Stand-in for the maker's TomKodCommons_RH6 library, which can't be had here.
' Its licence check always refuses.
Namespace TomKod
    Public MustInherit Class Tomkod_PluginAbstractClass
        Public Property Settings_ActivationEmail As String
        Public Property Settings_LastUpdateCheck As Date
        Public Property Settings_ProductKey As String
        Public Property Settings_EncryptedOfflineLicense As String

        Public MustOverride ReadOnly Property ProductCommercialName As String
        Public MustOverride ReadOnly Property Logo As Drawing.Icon
        Public MustOverride ReadOnly Property ChangelogFileName As String

        Protected MustOverride Sub OnLoadBeforeLicenseValidation()

        ''' <summary>Called by Rhino when it loads the plug-in.</summary>
        Public Function Load(ByRef errorMessage As String) As Boolean
            OnLoadBeforeLicenseValidation()
            errorMessage = ProductCommercialName & ": licence refused for product key '" & Settings_ProductKey & "'"
            Return False
        End Function
    End Class
End Namespace
