Imports System.Configuration
Imports System.IO
Imports Xunit

''' <summary>005 lorbeLia, the scheduler: its settings in the program's App.config.</summary>
<Collection("Database")>
Public Class Issue12Tests

    ''' <summary>The scheduler writes each setting back with Settings(Key).Value, which fails for a key
    ''' the shipped App.config lacks; a saved "Last Run" and FTP setting are read back.</summary>
    <Fact>
    Public Sub SettingsAreSavedToAppConfigAndReadBack()
        Dim Shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "005_lorbeLia", "src", "App.config")
        Dim Copy As String = Path.Combine(Path.GetTempPath(), "lorbeLia-" & Guid.NewGuid().ToString("N") & ".exe.config")
        File.Copy(Shipped, Copy)
        Try
            Dim Map As New ExeConfigurationFileMap With {.ExeConfigFilename = Copy}
            Dim Config As Configuration = ConfigurationManager.OpenMappedExeConfiguration(Map, ConfigurationUserLevel.None)
            Config.AppSettings.Settings("LastSyncUserInfoDate").Value = "2026-01-02 06:30"
            Config.AppSettings.Settings("IsFTPUpload").Value = "True"
            Config.Save(ConfigurationSaveMode.Modified)
            Dim Reread As Configuration = ConfigurationManager.OpenMappedExeConfiguration(Map, ConfigurationUserLevel.None)
            Assert.Equal("2026-01-02 06:30", Reread.AppSettings.Settings("LastSyncUserInfoDate").Value)
            Assert.True(CBool(Reread.AppSettings.Settings("IsFTPUpload").Value))
            Assert.Equal("0", Reread.AppSettings.Settings("drp_SyncUserInfoHour").Value)
        Finally
            File.Delete(Copy)
        End Try
    End Sub
End Class
