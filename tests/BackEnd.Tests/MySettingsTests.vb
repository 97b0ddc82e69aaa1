Imports Xunit

Public Class MySettingsTests

    <Fact>
    Public Sub MySettings_ReadsEachSettingOnce_AndKeepsTheCurrentAccount()
        Dim settings = Global.My.MySettings.Default
        Assert.Equal("CampusNETConnectionString", settings.Setting)
        Assert.Contains("Initial Catalog=RecipeHolderDatabase", settings.RecipeHolderDatabaseConnectionString)
        ' This 0 is checked before the assignment below, so the test assumes nothing earlier in
        ' the run has set CurrentAccountId.
        Assert.Equal(0, settings.CurrentAccountId)
        settings.CurrentAccountId = 42
        ' The value is read again through MySettings.Default, not through the local variable, so
        ' the test expects the 42 to be visible there afterwards.
        Assert.Equal(42, Global.My.MySettings.Default.CurrentAccountId)
    End Sub
End Class
