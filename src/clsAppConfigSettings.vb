Imports System.Configuration

''' <summary>
''' Reads and writes the appSettings of the program's own .config file. Each call opens the file
''' afresh, so a value written before a restart is the one read after it.
''' </summary>
Public Class clsAppConfigSettings

    Public Shared Function ReadSetting(ByVal strKey As String) As String
        Dim setting As KeyValueConfigurationElement = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).AppSettings.Settings(strKey)
        If setting Is Nothing Then Return ""
        Return setting.Value
    End Function

    Public Shared Sub WriteSetting(ByVal strKey As String, ByVal strValue As String)
        Dim config As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        If config.AppSettings.Settings(strKey) Is Nothing Then
            config.AppSettings.Settings.Add(strKey, strValue)
        Else
            config.AppSettings.Settings(strKey).Value = strValue
        End If
        config.Save(ConfigurationSaveMode.Modified)
    End Sub

End Class
