Namespace My

    ' The following events are available for MyApplication:
    ' Startup: Raised when the application starts, before the startup form is created.
    ' Shutdown: Raised after all application forms are closed.  This event is not raised if the application terminates abnormally.
    ' UnhandledException: Raised if the application encounters an unhandled exception.
    ' StartupNextInstance: Raised when launching a single-instance application and the application is already active. 
    ' NetworkAvailabilityChanged: Raised when the network connection is connected or disconnected.
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Mono saves a setting still at its default as an empty value, which the next start
        ''' cannot read back. Giving each such setting its own value again makes it saved as it is.
        ''' </summary>
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            For Each value As System.Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                If value.UsingDefaultValue Then value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
