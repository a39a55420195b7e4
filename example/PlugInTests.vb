''' <summary>
''' Checks that a new plug-in becomes the shared instance with a logo, and that a refused Load fills
''' the empty product key from storage while keeping the email already set.
''' </summary>
<TestClass>
Public Class PlugInTests
    <TestMethod>
    Public Sub LoadFillsEmptySettingsFromStoredOnesBeforeTheRefusedLicenceCheck()
        My.Settings("ProductKey") = "STORED-KEY"
        Dim plugIn As New MarineWeightSchedulePlugIn() With {.Settings_ActivationEmail = "held@example.com"}
        Assert.AreSame(plugIn, MarineWeightSchedulePlugIn.Instance)
        Assert.IsNotNull(plugIn.Logo)
        ' Passing Nothing drops the refusal message; only the False result is checked.
        Assert.IsFalse(plugIn.Load(Nothing))
        Assert.AreEqual("STORED-KEY", plugIn.Settings_ProductKey)
        Assert.AreEqual("held@example.com", plugIn.Settings_ActivationEmail)
    End Sub
End Class
