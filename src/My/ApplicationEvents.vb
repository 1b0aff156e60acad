Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Mono's settings provider writes a setting that still holds its default as an empty value
        ''' at the first My.Settings.Save(), which FormMain's InitializeComponent already causes, so
        ''' Step, Count and the other string defaults were lost. Setting each one to its own value
        ''' before the form is made has every value written as it is.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            For Each SettingProperty As System.Configuration.SettingsProperty In My.Settings.Properties
                My.Settings(SettingProperty.Name) = My.Settings(SettingProperty.Name)
            Next
        End Sub

    End Class

End Namespace
