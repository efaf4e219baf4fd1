Partial Class MAConfig

    '''<summary>Saves the open file at once when the autosave option is on</summary>
    Public Sub AutoSave()
        If My.Settings.mnuSettingsOptionschkAutosavefile AndAlso Not String.IsNullOrEmpty(ConfigFile) Then Save()
    End Sub

End Class
