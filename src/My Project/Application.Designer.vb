Namespace My
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(ApplicationServices.AuthenticationMode.Windows)
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Multi_Messenger_Presence.Main
        End Sub

        Private Sub MyApplication_Shutdown() Handles Me.Shutdown
            If Me.SaveMySettingsOnExit Then My.Settings.Save()
        End Sub
    End Class
End Namespace
