''' <summary>
''' Extends the TomKod plug-in base to give the product name, icon and changelog file name, and,
''' before license validation, fills any empty license settings on the base from this application's
''' saved settings. The constructor stores itself in a shared field that Instance reads.
''' </summary>
Public Class MarineWeightSchedulePlugIn
    Inherits TomKodCommons_RH6.TomKod.Tomkod_PluginAbstractClass

    Private Shared _instance As MarineWeightSchedulePlugIn
    Public Sub New()
        ' Each new object overwrites the shared field, so Instance returns the latest one created,
        ' or Nothing before any.
        _instance = Me
    End Sub
    ''' <summary>Gets the only instance of the MarineWeightSchedulePlugIn plug-in.</summary>
    Public Shared ReadOnly Property Instance As MarineWeightSchedulePlugIn
        Get
            Return _instance
        End Get
    End Property

    ''' <summary>
    ''' Only empty or Nothing base values are copied over, so values the base already holds take
    ''' precedence over the saved settings.
    ''' </summary>
    Protected Overrides Sub OnLoadBeforeLicenseValidation()
        If String.IsNullOrEmpty(MyBase.Settings_ActivationEmail) Then
            MyBase.Settings_ActivationEmail = My.Settings.ActivationEmail
        End If
        If MyBase.Settings_LastUpdateCheck = Nothing Then
            MyBase.Settings_LastUpdateCheck = My.Settings.LastUpdateCheck
        End If
        If String.IsNullOrEmpty(MyBase.Settings_ProductKey) Then
            MyBase.Settings_ProductKey = My.Settings.ProductKey
        End If
        If String.IsNullOrEmpty(MyBase.Settings_EncryptedOfflineLicense) Then
            MyBase.Settings_EncryptedOfflineLicense = My.Settings.EncryptedOfflineLicense
        End If
    End Sub

    Public Overrides ReadOnly Property ProductCommercialName As String
        Get
            Return "Marine Weigth Schedule 1.x"
        End Get
    End Property
    Public Overrides ReadOnly Property Logo As Drawing.Icon
        Get
            Return My.Resources.Logo_Plugin_Report
        End Get
    End Property
    Public Overrides ReadOnly Property ChangelogFileName As String
        Get
            Return "MarineWeightSchedule-ChangeLog.txt"
        End Get
    End Property
End Class
