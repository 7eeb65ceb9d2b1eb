Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider saves an empty value for every setting that still holds its
        ''' default, so the next start would read an empty COM port; each value is assigned again
        ''' here so that all of them are written.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

        ''' <summary>
        ''' Mono's Reload raises no PropertyChanged, and Mono's bindings follow a data source only
        ''' through an event named after the bound property with "Changed": after the reload each
        ''' setting is announced, and each bound one by its own event, so that the controls bound
        ''' to the settings show the reloaded values, as on Windows.
        ''' </summary>
        Public Shadows Sub Reload()
            MyBase.Reload()
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me.OnPropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(setting.Name))
                ' Visual Basic keeps the handlers of an event E in the hidden field EEvent.
                Dim changed As EventHandler = Me.GetType().GetField(setting.Name & "ChangedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Me)
                If changed IsNot Nothing Then changed(Me, EventArgs.Empty)
            Next
        End Sub

        ' The settings that ImpForm binds.
        Public Event COM_port_impChanged As EventHandler
        Public Event Bits_impChanged As EventHandler
        Public Event Addr_master_impChanged As EventHandler
        Public Event AutoSearchChanged As EventHandler
        Public Event SaveDeviceListChanged As EventHandler
        Public Event Write_log_impChanged As EventHandler
        Public Event AutoOpenComChanged As EventHandler
        Public Event TCP_PortChanged As EventHandler
        Public Event TCP_auto_startChanged As EventHandler
        Public Event auto_minimizeChanged As EventHandler
        Public Event set_high_priorityChanged As EventHandler
        Public Event daily_statChanged As EventHandler
        Public Event pswMBChanged As EventHandler
    End Class

End Namespace
