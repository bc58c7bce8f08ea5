Imports System.Configuration

Namespace My

    ' Mono's settings provider neither reads the user-scoped values of the program's config file
    ' nor saves any: they are read here from the config file and then from the user's own file,
    ' and saved to the user's own file.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Path of the per-user file that the configuration system gives this program; the loading
        ''' handler reads it and the saving handler writes it.
        ''' </summary>
        Private ReadOnly Property UserFile() As String
            Get
                Return ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath
            End Get
        End Property

        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            ' The user's file comes second, so a value saved there overrides the one in the
            ' program's config file.
            For Each FileName As String In {AppDomain.CurrentDomain.SetupInformation.ConfigurationFile, UserFile}
                ' Before the first save, the user's file does not exist and is skipped.
                If Not IO.File.Exists(FileName) Then Continue For
                For Each Setting As XElement In XDocument.Load(FileName).Descendants("ITDepartment.My.MySettings").Elements("setting")
                    ' A setting in the file with no matching property gives Nothing and is
                    ' ignored.
                    Dim Value As SettingsPropertyValue = PropertyValues(Setting.@name)
                    ' The type's converter reads invariant text, the inverse of the saving
                    ' handler, so values round-trip under any culture.
                    If Value IsNot Nothing Then Value.PropertyValue = ComponentModel.TypeDescriptor.GetConverter(Value.Property.PropertyType).ConvertFromInvariantString(Setting.<value>.Value)
                Next
            Next
        End Sub

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Dim Settings As New XElement("ITDepartment.My.MySettings")
            For Each Value As SettingsPropertyValue In PropertyValues
                Settings.Add(New XElement("setting", New XAttribute("name", Value.Name),
                             New XElement("value", ComponentModel.TypeDescriptor.GetConverter(Value.Property.PropertyType).ConvertToInvariantString(Value.PropertyValue))))
            Next
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(UserFile))
            ' The file is rewritten whole from every property value, not merged.
            Call New XDocument(New XElement("configuration", New XElement("userSettings", Settings))).Save(UserFile)
            ' Cancelling stops the provider's own save.
            e.Cancel = True
        End Sub
    End Class
End Namespace
